' Acts as the main window of a configuration tool for fancoil devices that are reached either over
' Modbus RTU or as 3DI. After a login dialog, InitDevice asks for a firmware version, then builds
' the tree, user controls and limits through one of two shared device-description objects, chosen
' by the global g_device. The globals g_device, g_subdevice, g_swVersion and g_intLanguageLCID
' steer every handler. Menu items set g_device and g_subdevice and rerun InitDevice. Buttons and
' timers forward reads, writes and limit updates to the active description, and most of them act
' only in Modbus mode.
Partial Public Class frmMain
    ''' <summary>
    ''' The Modbus description is created once with the form and reused by every InitDevice call, so
    ''' its state survives switching device types.
    ''' </summary>
    Public g_ModBusDevDesc As New JOY_MB_FC_DevDesc
    ''' <summary>
    ''' The 3DI description is also created once per form and is used only while g_device is
    ''' DEVICE_3DI.
    ''' </summary>
    Public g_3DIDevDesc As New JOY_3DI_FC_DevDesc

    Public Sub New()
        InitializeComponent()
        ' These three handlers have no Handles clause, so these AddHandler calls are their only
        ' wiring. They must come after InitializeComponent, which creates the menu items.
        AddHandler tsiLoadParameter.Click, AddressOf ParameterLadenToolStripMenuItem_Click
        AddHandler tsiSaveParameter.Click, AddressOf ParameterSpeichernToolStripMenuItem_Click
        AddHandler tsiHelp.Click, AddressOf HilfeToolStripMenuItem_Click
    End Sub

    ''' <summary>
    ''' ShowDialog blocks, so the language texts and InitDevice run only after the login dialog
    ''' closes. The owner Me keeps the dialog above this form.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Anmelde-Dialog 
        frmLogin.ShowDialog(Me)

        ' 1031 is the German LCID and 1033 the US-English one. Only these two values fill the
        ' status, filter and title texts; any other LCID leaves them as they were before.
        If g_intLanguageLCID = 1031 Then
            utfComStatus(0) = "Offen"
            utfComStatus(1) = "Geschlossen"

            ' ChangeSize runs before the indexed writes so that indices 0 and 1 exist. The file
            ' dialogs later read index 0 (CSV) and index 1 (PDF).
            utfMenuTextType.ChangeSize(2)
            utfMenuTextType(0) = "CSV Dateien (*.csv)|*.csv"
            utfMenuTextType(1) = "PDF Dateien (*.pdf)|*.pdf"

            ' The three titles are read by position: 0 by the load dialog, 1 by the save dialog
            ' and 2 by the help dialog.
            utfMenuTextFilter.ChangeSize(3)
            utfMenuTextFilter(0) = "Parameterdatei öffnen"
            utfMenuTextFilter(1) = "Parameterdatei speichern"
            utfMenuTextFilter(2) = "Softwarebeschreibung öffnen"
        ElseIf g_intLanguageLCID = 1033 Then
            ' Menü Sprache
            utfComStatus(0) = "Open"
            utfComStatus(1) = "Closed"

            utfMenuTextType.ChangeSize(2)
            utfMenuTextType(0) = "CSV files (*.csv)|*.csv"
            utfMenuTextType(1) = "PDF files (*.pdf)|*.pdf"

            utfMenuTextFilter.ChangeSize(3)
            utfMenuTextFilter(0) = "Open parameter file"
            utfMenuTextFilter(1) = "Save parameter file"
            utfMenuTextFilter(2) = "Open description"

            ' Only the English branch renames the menu items, so in German they keep the texts set
            ' in the designer.
            tsiFile.Text = "File"
            tsiAbout.Text = "About"
            tsiHelp.Text = "Help"
            tsiDevice.Text = "Device"

            tsiLoadParameter.Text = "Load parameter"
            tsiSaveParameter.Text = "Save parameter"
            tsiClose.Text = "Close"

        End If

        ' InitDevice runs last, after the language globals and text arrays are set, because it
        ' reads g_intLanguageLCID for the title, buttons and tree.
        InitDevice()

    End Sub

    ''' <summary>
    ''' Rebuilds the whole form for the current g_device and g_subdevice. It is called on load and
    ''' from every device menu item, and each call shows the version dialog again. The Modbus and
    ''' 3DI branches follow the same outline: map the version, set the title, build the tree and
    ''' controls, apply defaults, start the temperature timer and set the limits. Only the Modbus
    ''' branch creates the serial master and shows the command buttons.
    ''' </summary>
    Public Sub InitDevice()

        ' Reads this program's own assembly version for the status text, not the device firmware.
        Dim strVersion As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

        txtAssemblyVersion.Text = "Config SW Version: " & strVersion

        'Software-Version auswählen
        frmSelectVersion.ShowDialog()

        ' g_swVersion is read only after the version dialog returns, so whatever that dialog
        ' leaves in it drives this mapping.
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            Select Case g_swVersion
                ' Versions 1.0.12 and 1.0.14 force THREE_STAGES_FANCOIL and override the subdevice
                ' picked in the menu. For example, choosing HC 6WV Modbus and then 1.0.14 ends
                ' with the title "JOY Fancoil Modbus configuration" and the Fancoil Modbus item
                ' checked.
                Case T_SW_VERSIONS.VERSION_1_0_12
                    g_ModBusDevDesc.g_FirmWareRev = "1.0.x"
                    g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL
                Case T_SW_VERSIONS.VERSION_1_0_14
                    g_ModBusDevDesc.g_FirmWareRev = "1.0.x"
                    g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL
                ' From 1.1.x on, g_subdevice is kept as the menu set it. If g_swVersion matches no
                ' case, g_FirmWareRev keeps its previous value.
                Case T_SW_VERSIONS.VERSION_1_1_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.1.x"
                Case T_SW_VERSIONS.VERSION_1_2_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.2.x"
                Case T_SW_VERSIONS.VERSION_1_3_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.3.x"
                Case T_SW_VERSIONS.VERSION_1_4_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.4.x"
                Case T_SW_VERSIONS.VERSION_1_5_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.5.x"
                Case T_SW_VERSIONS.VERSION_1_6_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.6.x"
            End Select
            ' pnlCommon is shown for Modbus and hidden for 3DI.
            pnlCommon.Visible = True

            ' The title is picked from g_subdevice after the version override above, so it names
            ' the forced subdevice for 1.0.x versions. Any subdevice not listed falls to the plain
            ' fancoil title.
            If g_intLanguageLCID = 1031 Then
                If g_subdevice = T_SUBDEVICE.EC_FANCOIL Then
                    Me.Text = "JOY Fancoil EC Modbus Konfiguration"
                ElseIf g_subdevice = T_SUBDEVICE.HC_6WV Then
                    Me.Text = "JOY HC 6WV Modbus Konfiguration"
                ElseIf g_subdevice = T_SUBDEVICE.JOY_3AO Then
                    Me.Text = "JOY Fancoil EC 3AO Modbus Konfiguration"
                ElseIf g_subdevice = T_SUBDEVICE.HC_3AO_6WV Then
                    Me.Text = "JOY HC 3AO Modbus Konfiguration"
                Else
                    Me.Text = "JOY Fancoil Modbus Konfiguration"
                End If
            Else
                If g_subdevice = T_SUBDEVICE.EC_FANCOIL Then
                    Me.Text = "JOY Fancoil EC Modbus configuration"
                ElseIf g_subdevice = T_SUBDEVICE.HC_6WV Then
                    Me.Text = "JOY HC 6WV Modbus configuration"
                ElseIf g_subdevice = T_SUBDEVICE.JOY_3AO Then
                    Me.Text = "JOY Fancoil EC 3AO Modbus configuration"
                ElseIf g_subdevice = T_SUBDEVICE.HC_3AO_6WV Then
                    Me.Text = "JOY HC 3AO Modbus configuration"
                Else
                    Me.Text = "JOY Fancoil Modbus configuration"
                End If
            End If

            ' Init Modbus master
            master = Modbus.Device.ModbusSerialMaster.CreateRtu(SerialPort1)
            ' Timeouts are in milliseconds. A request that fails waits up to 1000 ms for a reply
            ' and is retried twice, with 500 ms between retries.
            master.Transport.ReadTimeout = 1000
            master.Transport.Retries = 2
            master.Transport.WaitToRetryMilliseconds = 500
            ' CheckFrame makes the master validate each received RTU frame, including its CRC,
            ' before using it.
            master.Transport.CheckFrame = True

            ' The port is set up only when it is closed. If it is already open, because InitDevice
            ' ran before, the buttons stay as they are and InitComPort is skipped.
            If SerialPort1.IsOpen = False Then
                HideButtons()
                ' Init Comport
                g_ModBusDevDesc.InitComPort()
            End If


            ' Assemble TreeView
            g_ModBusDevDesc.AssembleTreeView(g_intLanguageLCID)

            ' Create user control elements
            g_ModBusDevDesc.AddUserControls()

            ' Draw Buttons
            pnlModBusButton.Visible = True
            ' Only English relabels the Modbus buttons here; German keeps the designer texts.
            If g_intLanguageLCID = 1033 Then
                ' Menü Sprache
                btRead1.Text = "Poll"
                btWriteValues.Text = "Write values"
                btWriteParams.Text = "Write parameter"
                cbMonitor.Text = "Monitor"
                btSetToDefault.Text = "Set to default"
            End If
            ' Draw TreeView
            tvTopics.Visible = True
            ' Enable Properties View
            SplitContainer1.Panel2.Enabled = True

            ' The calls from here on follow the creation of the tree and the user controls above,
            ' so the initialisation, defaults and limits act on controls that already exist.
            InitMBVariables()

            g_ModBusDevDesc.InitUserControls()

            g_ModBusDevDesc.SetDefaultParameters()

            ' Starting an already running timer has no further effect, so repeated InitDevice
            ' calls do not stack ticks.
            Tm_PollTemperatureUnit.Start()

            ' Limits are applied last, after SetDefaultParameters, so the version-specific ranges
            ' are the ones in force when the user starts editing.
            g_ModBusDevDesc.SetRegisterLimitsForSwVersion()
        ElseIf g_device = T_DEVICE.DEVICE_3DI Then

            ' Same version mapping as the Modbus branch, written to the 3DI description. The 1.0.x
            ' versions also force THREE_STAGES_FANCOIL here.
            Select Case g_swVersion
                Case T_SW_VERSIONS.VERSION_1_0_12
                    g_3DIDevDesc.g_FirmWareRev = "1.0.x"
                    g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL
                Case T_SW_VERSIONS.VERSION_1_0_14
                    g_3DIDevDesc.g_FirmWareRev = "1.0.x"
                    g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL
                Case T_SW_VERSIONS.VERSION_1_1_x
                    g_3DIDevDesc.g_FirmWareRev = "1.1.x"
                Case T_SW_VERSIONS.VERSION_1_2_x
                    g_3DIDevDesc.g_FirmWareRev = "1.2.x"
                Case T_SW_VERSIONS.VERSION_1_3_x
                    g_3DIDevDesc.g_FirmWareRev = "1.3.x"
                Case T_SW_VERSIONS.VERSION_1_4_x
                    g_3DIDevDesc.g_FirmWareRev = "1.4.x"
                Case T_SW_VERSIONS.VERSION_1_5_x
                    g_3DIDevDesc.g_FirmWareRev = "1.5.x"
                Case T_SW_VERSIONS.VERSION_1_6_x
                    g_3DIDevDesc.g_FirmWareRev = "1.6.x"
            End Select

            ' In 3DI mode no Modbus master is created, and the Modbus command panel is hidden.
            pnlCommon.Visible = False

            If g_intLanguageLCID = 1031 Then
                If g_subdevice = T_SUBDEVICE.EC_FANCOIL Then
                    Me.Text = "JOY Fancoil EC 3DI Konfiguration"
                ElseIf g_subdevice = T_SUBDEVICE.HC_6WV Then
                    Me.Text = "JOY HC 6WV 3DI Konfiguration"
                ElseIf g_subdevice = T_SUBDEVICE.JOY_3AO Then
                    Me.Text = "JOY Fancoil EC 3AO 3DI Konfiguration"
                ElseIf g_subdevice = T_SUBDEVICE.HC_3AO_6WV Then
                    Me.Text = "JOY HC 3AO 3DI Konfiguration"
                Else
                    Me.Text = "JOY Fancoil 3DI Konfiguration"
                End If
            Else
                If g_subdevice = T_SUBDEVICE.EC_FANCOIL Then
                    Me.Text = "JOY Fancoil EC 3DI configuration"
                ElseIf g_subdevice = T_SUBDEVICE.HC_6WV Then
                    Me.Text = "JOY HC 6WV 3DI configuration"
                ElseIf g_subdevice = T_SUBDEVICE.JOY_3AO Then
                    Me.Text = "JOY Fancoil EC 3AO 3DI configuration"
                ElseIf g_subdevice = T_SUBDEVICE.HC_3AO_6WV Then
                    Me.Text = "JOY HC 3AO 3DI configuration"
                Else
                    Me.Text = "JOY Fancoil 3DI configuration"
                End If
            End If

            ' Draw Buttons
            pnlModBusButton.Visible = False

            ' Init Menu
            HideButtons()

            ' Assemble TreeView
            g_3DIDevDesc.AssembleTreeView(g_intLanguageLCID)

            ' Create user control elements
            g_3DIDevDesc.AddUserControls()

            ' Only the 3DI description gets the language through this call. The Modbus one
            ' receives it only through AssembleTreeView.
            g_3DIDevDesc.SetWorkingLanguage(g_intLanguageLCID)

            ' Draw TreeView
            tvTopics.Visible = True
            ' Enable Properties View
            SplitContainer1.Panel2.Enabled = True

            ' HideButtons above also hid the tree and disabled the properties panel. The two lines
            ' before this call turn those back on, so only the poll, monitor and write controls
            ' and the progress bar stay hidden.
            g_3DIDevDesc.InitUserControls()

            g_3DIDevDesc.SetDefaultParameters()

            Tm_PollTemperatureUnit.Start()

            g_3DIDevDesc.SetRegisterLimitsForSwVersion()

        End If

        ' Tooltips and the default-button text are set for both device types. In English, this
        ' later text replaces the "Set to default" set in the Modbus branch.
        If g_intLanguageLCID = 1031 Then
            ToolTip1.SetToolTip(btWriteParams, "Konfigurationsregister schreiben")
            ToolTip1.SetToolTip(btWriteValues, "Eingangssregister schreiben")
            ' Like the other German texts, this relabels the default button whatever the device
            ' type.
            btSetToDefault.Text = "Auf Default-Werte setzen"
        ElseIf g_intLanguageLCID = 1033 Then
            ToolTip1.SetToolTip(btWriteParams, "Write configuration register")
            ToolTip1.SetToolTip(btWriteValues, "Write holding register and coils")
            btSetToDefault.Text = "Set default values"
            tsiDevice.Text = "Device"
            btSelectSwVersion.Text = "Select software version"
        End If

        ' Exactly one of the ten device menu items ends up checked, the one matching g_device and
        ' g_subdevice. A subdevice value not listed leaves all checks unchanged.
        Select Case g_device
            Case T_DEVICE.DEVICE_MODBUS
                Select Case g_subdevice
                    Case T_SUBDEVICE.THREE_STAGES_FANCOIL
                        FancoilModbusToolStripMenuItem.Checked = True
                        FancoilECModbusToolStripMenuItem.Checked = False
                        HC6WVModbusToolStripMenuItem.Checked = False
                        JOY3AOModbusToolStripMenuItem.Checked = False
                        HC3AOModbusToolStripMenuItem.Checked = False
                        Fancoil3DIToolStripMenuItem.Checked = False
                        FancoilEC3DIToolStripMenuItem.Checked = False
                        HC6WV3DIToolStripMenuItem.Checked = False
                        JOY3AO3DIToolStripMenuItem.Checked = False
                        HC3AO3DIToolStripMenuItem.Checked = False
                    Case T_SUBDEVICE.EC_FANCOIL
                        FancoilModbusToolStripMenuItem.Checked = False
                        FancoilECModbusToolStripMenuItem.Checked = True
                        HC6WVModbusToolStripMenuItem.Checked = False
                        JOY3AOModbusToolStripMenuItem.Checked = False
                        HC3AOModbusToolStripMenuItem.Checked = False
                        Fancoil3DIToolStripMenuItem.Checked = False
                        FancoilEC3DIToolStripMenuItem.Checked = False
                        HC6WV3DIToolStripMenuItem.Checked = False
                        JOY3AO3DIToolStripMenuItem.Checked = False
                        HC3AO3DIToolStripMenuItem.Checked = False
                    Case T_SUBDEVICE.HC_6WV
                        FancoilModbusToolStripMenuItem.Checked = False
                        FancoilECModbusToolStripMenuItem.Checked = False
                        HC6WVModbusToolStripMenuItem.Checked = True
                        JOY3AOModbusToolStripMenuItem.Checked = False
                        HC3AOModbusToolStripMenuItem.Checked = False
                        Fancoil3DIToolStripMenuItem.Checked = False
                        FancoilEC3DIToolStripMenuItem.Checked = False
                        HC6WV3DIToolStripMenuItem.Checked = False
                        JOY3AO3DIToolStripMenuItem.Checked = False
                        HC3AO3DIToolStripMenuItem.Checked = False
                    Case T_SUBDEVICE.JOY_3AO
                        FancoilModbusToolStripMenuItem.Checked = False
                        FancoilECModbusToolStripMenuItem.Checked = False
                        HC6WVModbusToolStripMenuItem.Checked = False
                        JOY3AOModbusToolStripMenuItem.Checked = True
                        HC3AOModbusToolStripMenuItem.Checked = False
                        Fancoil3DIToolStripMenuItem.Checked = False
                        FancoilEC3DIToolStripMenuItem.Checked = False
                        HC6WV3DIToolStripMenuItem.Checked = False
                        JOY3AO3DIToolStripMenuItem.Checked = False
                        HC3AO3DIToolStripMenuItem.Checked = False
                    Case T_SUBDEVICE.HC_3AO_6WV
                        FancoilModbusToolStripMenuItem.Checked = False
                        FancoilECModbusToolStripMenuItem.Checked = False
                        HC6WVModbusToolStripMenuItem.Checked = False
                        JOY3AOModbusToolStripMenuItem.Checked = False
                        HC3AOModbusToolStripMenuItem.Checked = True
                        Fancoil3DIToolStripMenuItem.Checked = False
                        FancoilEC3DIToolStripMenuItem.Checked = False
                        HC6WV3DIToolStripMenuItem.Checked = False
                        JOY3AO3DIToolStripMenuItem.Checked = False
                        HC3AO3DIToolStripMenuItem.Checked = False
                End Select

            ' The 3DI cases mirror the Modbus ones, checking the 3DI item for the same subdevice.
            Case T_DEVICE.DEVICE_3DI
                Select Case g_subdevice
                    Case T_SUBDEVICE.THREE_STAGES_FANCOIL
                        FancoilModbusToolStripMenuItem.Checked = False
                        FancoilECModbusToolStripMenuItem.Checked = False
                        HC6WVModbusToolStripMenuItem.Checked = False
                        JOY3AOModbusToolStripMenuItem.Checked = False
                        HC3AOModbusToolStripMenuItem.Checked = False
                        Fancoil3DIToolStripMenuItem.Checked = True
                        FancoilEC3DIToolStripMenuItem.Checked = False
                        HC6WV3DIToolStripMenuItem.Checked = False
                        JOY3AO3DIToolStripMenuItem.Checked = False
                        HC3AO3DIToolStripMenuItem.Checked = False
                    Case T_SUBDEVICE.EC_FANCOIL
                        FancoilModbusToolStripMenuItem.Checked = False
                        FancoilECModbusToolStripMenuItem.Checked = False
                        HC6WVModbusToolStripMenuItem.Checked = False
                        JOY3AOModbusToolStripMenuItem.Checked = False
                        HC3AOModbusToolStripMenuItem.Checked = False
                        Fancoil3DIToolStripMenuItem.Checked = False
                        FancoilEC3DIToolStripMenuItem.Checked = True
                        HC6WV3DIToolStripMenuItem.Checked = False
                        JOY3AO3DIToolStripMenuItem.Checked = False
                        HC3AO3DIToolStripMenuItem.Checked = False
                    Case T_SUBDEVICE.HC_6WV
                        FancoilModbusToolStripMenuItem.Checked = False
                        FancoilECModbusToolStripMenuItem.Checked = False
                        HC6WVModbusToolStripMenuItem.Checked = False
                        JOY3AOModbusToolStripMenuItem.Checked = False
                        HC3AOModbusToolStripMenuItem.Checked = False
                        Fancoil3DIToolStripMenuItem.Checked = False
                        FancoilEC3DIToolStripMenuItem.Checked = False
                        HC6WV3DIToolStripMenuItem.Checked = True
                        JOY3AO3DIToolStripMenuItem.Checked = False
                        HC3AO3DIToolStripMenuItem.Checked = False
                    Case T_SUBDEVICE.JOY_3AO
                        FancoilModbusToolStripMenuItem.Checked = False
                        FancoilECModbusToolStripMenuItem.Checked = False
                        HC6WVModbusToolStripMenuItem.Checked = False
                        JOY3AOModbusToolStripMenuItem.Checked = False
                        HC3AOModbusToolStripMenuItem.Checked = False
                        Fancoil3DIToolStripMenuItem.Checked = False
                        FancoilEC3DIToolStripMenuItem.Checked = False
                        HC6WV3DIToolStripMenuItem.Checked = False
                        JOY3AO3DIToolStripMenuItem.Checked = True
                        HC3AO3DIToolStripMenuItem.Checked = False
                    Case T_SUBDEVICE.HC_3AO_6WV
                        FancoilModbusToolStripMenuItem.Checked = False
                        FancoilECModbusToolStripMenuItem.Checked = False
                        HC6WVModbusToolStripMenuItem.Checked = False
                        JOY3AOModbusToolStripMenuItem.Checked = False
                        HC3AOModbusToolStripMenuItem.Checked = False
                        Fancoil3DIToolStripMenuItem.Checked = False
                        FancoilEC3DIToolStripMenuItem.Checked = False
                        HC6WV3DIToolStripMenuItem.Checked = False
                        JOY3AO3DIToolStripMenuItem.Checked = False
                        HC3AO3DIToolStripMenuItem.Checked = True
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Hides the Modbus command controls and the tree and disables the properties panel. InitDevice
    ''' calls it while the port is not open and on every 3DI setup.
    ''' </summary>
    Public Sub HideButtons()
        btRead1.Visible = False
        cbMonitor.Visible = False
        btWriteValues.Visible = False
        btWriteParams.Visible = False
        ProgressBar1.Visible = False
        tvTopics.Visible = False
        SplitContainer1.Panel2.Enabled = False
    End Sub

    ''' <summary>
    ''' Exact inverse of HideButtons, control for control.
    ''' </summary>
    Public Sub ShowButtons()
        btRead1.Visible = True
        cbMonitor.Visible = True
        btWriteValues.Visible = True
        btWriteParams.Visible = True
        ProgressBar1.Visible = True
        tvTopics.Visible = True
        SplitContainer1.Panel2.Enabled = True
    End Sub

    ''' <summary>
    ''' enable is untyped, so the comparison with False is resolved at run time. Any value equal to
    ''' False disables the button, and every other value enables it.
    ''' </summary>
    Public Sub HandlePollButton(ByVal enable)
        If enable = False Then
            btRead1.Enabled = False
        Else
            btRead1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as HandlePollButton, applied to the monitor check box.
    ''' </summary>
    Public Sub HandleMonitorCheckBoxButton(ByVal enable)
        If enable = False Then
            cbMonitor.Enabled = False
        Else
            cbMonitor.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, applied to the write-values button.
    ''' </summary>
    Public Sub HandleValueButton(ByVal enable)
        If enable = False Then
            btWriteValues.Enabled = False
        Else
            btWriteValues.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, applied to the write-parameters button.
    ''' </summary>
    Public Sub HandleParamButton(ByVal enable)
        If enable = False Then
            btWriteParams.Enabled = False
        Else
            btWriteParams.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Acts on the Modbus description only. Both paths read the firmware and apply the version
    ''' limits before reading the device, so register ranges match the firmware just read.
    ''' </summary>
    Private Sub cbMonitor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMonitor.CheckedChanged

        ' The first argument is True when monitoring is switched on and False otherwise; 10 is
        ' passed in both cases.
        If cbMonitor.Checked Then
            g_ModBusDevDesc.StartReadFirmware()
            g_ModBusDevDesc.SetRegisterLimitsForSwVersion()

            g_ModBusDevDesc.StartReadDevice(True, 10)
        Else
            ' Stopping comes first, then the same read sequence as the Poll button runs once with
            ' False.
            g_ModBusDevDesc.StopReadDevice()

            g_ModBusDevDesc.StartReadFirmware()
            g_ModBusDevDesc.SetRegisterLimitsForSwVersion()

            g_ModBusDevDesc.StartReadDevice(False, 10)
        End If
    End Sub

    ''' <summary>
    ''' Forwards the selection to whichever description matches g_device. It passes the whole tree,
    ''' not the selected node, so SelectTopic reads the selection itself.
    ''' </summary>
    Private Sub tvTopics_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvTopics.AfterSelect
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            g_ModBusDevDesc.SelectTopic(tvTopics)
        ElseIf g_device = T_DEVICE.DEVICE_3DI Then
            g_3DIDevDesc.SelectTopic(tvTopics)
        End If

    End Sub

    ''' <summary>
    ''' The device description that g_device picks; 3DI has its own.
    ''' </summary>
    Private Function ActiveDevDesc() As JOY_MB_FC_DevDesc
        ' Any g_device other than DEVICE_3DI, including DEVICE_MODBUS, yields the Modbus
        ' description.
        If g_device = T_DEVICE.DEVICE_3DI Then
            Return g_3DIDevDesc
        End If
        Return g_ModBusDevDesc
    End Function

    ''' <summary>
    ''' Loads a CSV parameter file into the active device description.
    ''' </summary>
    Private Sub ParameterLadenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlg As New OpenFileDialog
        dlg.Title = utfMenuTextFilter(0)
        dlg.Filter = utfMenuTextType(0)
        ' Nothing is loaded unless the user confirms with OK; cancelling leaves the parameters
        ' untouched.
        If dlg.ShowDialog() = DialogResult.OK Then
            ActiveDevDesc().LoadParameterFile(dlg.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Saves the active description's parameters to a CSV file chosen by the user.
    ''' </summary>
    Private Sub ParameterSpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlg As New SaveFileDialog
        dlg.Title = utfMenuTextFilter(1)
        ' The save dialog uses the same CSV filter as the load dialog, with its own title at index
        ' 1.
        dlg.Filter = utfMenuTextType(0)
        If dlg.ShowDialog() = DialogResult.OK Then
            ActiveDevDesc().SaveParameterFile(dlg.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Opens the chosen description from the program's folder with the system's viewer.
    ''' </summary>
    Private Sub HilfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dlg As New OpenFileDialog
        dlg.Title = utfMenuTextFilter(2)
        dlg.Filter = utfMenuTextType(1)
        ' The dialog opens in the program's folder, so descriptions installed beside the program
        ' are offered first.
        dlg.InitialDirectory = My.Application.Info.DirectoryPath
        If dlg.ShowDialog() = DialogResult.OK Then
            Process.Start(dlg.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Closes the main window. The designer wires tsiClose to this handler with a Handles clause.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsiClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Show is modeless, so the about box does not block this window.
    ''' </summary>
    Private Sub ÜberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsiAbout.Click
        frmAboutBox.Show()
    End Sub

    ''' <summary>
    ''' Writes only in Modbus mode; ticks in 3DI mode do nothing. Whatever enables the timer,
    ''' WriteValues runs on every tick while it is enabled.
    ''' </summary>
    Private Sub Tm_WriteValues_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tm_WriteValues.Tick
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            g_ModBusDevDesc.WriteValues()
        End If

    End Sub

    ''' <summary>
    ''' Polls only in Modbus mode; in 3DI mode a tick does nothing.
    ''' </summary>
    Private Sub Tm_PollDevice_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tm_PollDevice.Tick
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            g_ModBusDevDesc.PollDevice()
        End If
    End Sub

    ''' <summary>
    ''' Runs for both device types. Each tick reapplies the limits for the current temperature unit
    ''' and refreshes the firmware label, so the label follows any later change to g_FirmWareRev.
    ''' </summary>
    Private Sub Tm_PollTemperatureUnit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tm_PollTemperatureUnit.Tick
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            g_ModBusDevDesc.SetAllLimitsToTemperatureUnit()
        ElseIf g_device = T_DEVICE.DEVICE_3DI Then
            g_3DIDevDesc.SetAllLimitsToTemperatureUnit()
        End If

        ' The label shows the revision text set by the version mapping, for example "Firmware
        ' SW:1.3.x" after picking VERSION_1_3_x.
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            tbFirmwareRevValue.Text = "Firmware SW:" & g_ModBusDevDesc.g_FirmWareRev
        ElseIf g_device = T_DEVICE.DEVICE_3DI Then
            tbFirmwareRevValue.Text = "Firmware SW:" & g_3DIDevDesc.g_FirmWareRev
        End If
    End Sub

    ''' <summary>
    ''' Passes 0 to StartWriteValues. The tooltip set in InitDevice describes this button as writing
    ''' the configuration registers.
    ''' </summary>
    Private Sub btWriteParams_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWriteParams.Click
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            g_ModBusDevDesc.StartWriteValues(0)
        End If
    End Sub

    ''' <summary>
    ''' Same firmware, limits and read sequence as unchecking Monitor, but without stopping a
    ''' running read first.
    ''' </summary>
    Private Sub btRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRead1.Click
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            g_ModBusDevDesc.StartReadFirmware()
            g_ModBusDevDesc.SetRegisterLimitsForSwVersion()
            g_ModBusDevDesc.StartReadDevice(False, 10)
        End If
    End Sub

    ''' <summary>
    ''' Passes 1 to StartWriteValues. The tooltip describes this as writing holding registers and
    ''' coils.
    ''' </summary>
    Private Sub btWriteValues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btWriteValues.Click
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            g_ModBusDevDesc.StartWriteValues(1)
        End If
    End Sub

    ''' <summary>
    ''' Resets the active description to its defaults. Limits and the tree are left as they are.
    ''' </summary>
    Private Sub btSetToDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSetToDefault.Click
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            g_ModBusDevDesc.SetDefaultParameters()
        ElseIf g_device = T_DEVICE.DEVICE_3DI Then
            g_3DIDevDesc.SetDefaultParameters()
        End If
    End Sub

    ''' <summary>
    ''' Reselects the firmware version without a full InitDevice. The tree, the user controls, the
    ''' Modbus master, the title and the menu checks keep what the last InitDevice set, even when a
    ''' 1.0.x choice changes g_subdevice here.
    ''' </summary>
    Private Sub btSelectSwVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSelectSwVersion.Click
        'Software-Version auswählen
        frmSelectVersion.ShowDialog()

        ' Same version-to-revision mapping as in InitDevice, including the forced
        ' THREE_STAGES_FANCOIL for 1.0.12 and 1.0.14.
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            Select Case g_swVersion
                Case T_SW_VERSIONS.VERSION_1_0_12
                    g_ModBusDevDesc.g_FirmWareRev = "1.0.x"
                    g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL
                Case T_SW_VERSIONS.VERSION_1_0_14
                    g_ModBusDevDesc.g_FirmWareRev = "1.0.x"
                    g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL
                Case T_SW_VERSIONS.VERSION_1_1_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.1.x"
                Case T_SW_VERSIONS.VERSION_1_2_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.2.x"
                Case T_SW_VERSIONS.VERSION_1_3_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.3.x"
                Case T_SW_VERSIONS.VERSION_1_4_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.4.x"
                Case T_SW_VERSIONS.VERSION_1_5_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.5.x"
                Case T_SW_VERSIONS.VERSION_1_6_x
                    g_ModBusDevDesc.g_FirmWareRev = "1.6.x"
            End Select

            ' Controls are reinitialised before the defaults are applied, and the limits come
            ' last, in the same order as in InitDevice.
            g_ModBusDevDesc.InitUserControls()

            g_ModBusDevDesc.SetDefaultParameters()

            g_ModBusDevDesc.SetRegisterLimitsForSwVersion()
        ElseIf g_device = T_DEVICE.DEVICE_3DI Then
            Select Case g_swVersion
                Case T_SW_VERSIONS.VERSION_1_0_12
                    g_3DIDevDesc.g_FirmWareRev = "1.0.x"
                    g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL
                Case T_SW_VERSIONS.VERSION_1_0_14
                    g_3DIDevDesc.g_FirmWareRev = "1.0.x"
                    g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL
                Case T_SW_VERSIONS.VERSION_1_1_x
                    g_3DIDevDesc.g_FirmWareRev = "1.1.x"
                Case T_SW_VERSIONS.VERSION_1_2_x
                    g_3DIDevDesc.g_FirmWareRev = "1.2.x"
                Case T_SW_VERSIONS.VERSION_1_3_x
                    g_3DIDevDesc.g_FirmWareRev = "1.3.x"
                Case T_SW_VERSIONS.VERSION_1_4_x
                    g_3DIDevDesc.g_FirmWareRev = "1.4.x"
                Case T_SW_VERSIONS.VERSION_1_5_x
                    g_3DIDevDesc.g_FirmWareRev = "1.5.x"
                Case T_SW_VERSIONS.VERSION_1_6_x
                    g_3DIDevDesc.g_FirmWareRev = "1.6.x"
            End Select

            g_3DIDevDesc.InitUserControls()

            g_3DIDevDesc.SetDefaultParameters()

            g_3DIDevDesc.SetRegisterLimitsForSwVersion()

        End If

        ' Updates the label at once instead of waiting for the next temperature-timer tick.
        If g_device = T_DEVICE.DEVICE_MODBUS Then
            tbFirmwareRevValue.Text = "Firmware SW:" & g_ModBusDevDesc.g_FirmWareRev
        ElseIf g_device = T_DEVICE.DEVICE_3DI Then
            tbFirmwareRevValue.Text = "Firmware SW:" & g_3DIDevDesc.g_FirmWareRev
        End If
    End Sub

    ''' <summary>
    ''' Each device menu handler sets both globals before InitDevice, which reads them. InitDevice
    ''' still shows the version dialog, and a 1.0.x choice there replaces this subdevice with
    ''' THREE_STAGES_FANCOIL.
    ''' </summary>
    Private Sub FancoilModbusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FancoilModbusToolStripMenuItem.Click
        g_device = T_DEVICE.DEVICE_MODBUS
        g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL

        InitDevice()
    End Sub

    Private Sub FancoilECModbusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FancoilECModbusToolStripMenuItem.Click
        g_device = T_DEVICE.DEVICE_MODBUS
        g_subdevice = T_SUBDEVICE.EC_FANCOIL

        InitDevice()
    End Sub

    ''' <summary>
    ''' Switching to 3DI reruns InitDevice, which hides the Modbus controls and builds the 3DI tree.
    ''' The master created by an earlier Modbus setup is left as it is.
    ''' </summary>
    Private Sub Fancoil3DIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fancoil3DIToolStripMenuItem.Click
        g_device = T_DEVICE.DEVICE_3DI
        g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL
        InitDevice()
    End Sub

    Private Sub FancoilEC3DIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FancoilEC3DIToolStripMenuItem.Click
        g_device = T_DEVICE.DEVICE_3DI
        g_subdevice = T_SUBDEVICE.EC_FANCOIL
        InitDevice()
    End Sub

    ''' <summary>
    ''' Like the other Modbus items, this reruns the full setup, including creating a new Modbus
    ''' master on SerialPort1.
    ''' </summary>
    Private Sub HC6WVModbusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HC6WVModbusToolStripMenuItem.Click
        g_device = T_DEVICE.DEVICE_MODBUS
        g_subdevice = T_SUBDEVICE.HC_6WV

        InitDevice()
    End Sub

    Private Sub HC6WV3DIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HC6WV3DIToolStripMenuItem.Click
        g_device = T_DEVICE.DEVICE_3DI
        g_subdevice = T_SUBDEVICE.HC_6WV
        InitDevice()
    End Sub

    Private Sub JOY3AOModbusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JOY3AOModbusToolStripMenuItem.Click
        g_device = T_DEVICE.DEVICE_MODBUS
        g_subdevice = T_SUBDEVICE.JOY_3AO
        InitDevice()
    End Sub

    Private Sub JOY3AO3DIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JOY3AO3DIToolStripMenuItem.Click
        g_device = T_DEVICE.DEVICE_3DI
        g_subdevice = T_SUBDEVICE.JOY_3AO
        InitDevice()
    End Sub

    Private Sub HC3AOModbusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HC3AOModbusToolStripMenuItem.Click
        g_device = T_DEVICE.DEVICE_MODBUS
        g_subdevice = T_SUBDEVICE.HC_3AO_6WV
        InitDevice()
    End Sub

    ''' <summary>
    ''' Last of the ten device items. Each pairs one device type with one subdevice, matching the
    ''' check-mark table in InitDevice.
    ''' </summary>
    Private Sub HC3AO3DIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HC3AO3DIToolStripMenuItem.Click
        g_device = T_DEVICE.DEVICE_3DI
        g_subdevice = T_SUBDEVICE.HC_3AO_6WV
        InitDevice()
    End Sub

End Class
