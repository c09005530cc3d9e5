' Holds the screens of a Modbus fan-coil device and drives reading and writing its registers
' through the main form's two timers. StartReadDevice, StartReadFirmware and StartWriteValues lock
' the UI, start a timer and send the first request through the sio_ routines. Each timer tick then
' runs PollDevice or WriteValues, which use the shared g_lastReq state and the g_crcErrorFlag to
' move to the next register block or resend the last one, and call StopReadDevice or
' StopWriteValues when done or after repeated errors. SetRegisterLimitsForSwVersion reads
' g_swVersion, so its limits follow whatever version was set last, for example by
' StartReadFirmware. Parameter files pass through AnalyzeConfiguration and ReadConfiguration as
' "address;value" lines.
Imports System.IO.Ports
<Serializable()> Partial Public Class JOY_MB_FC_DevDesc
   Implements IDevDesc

   'Register definition for Configurationregister
   '=============================================
   Public Const START_CONFIGREG As Integer = 2
   ''' <summary>
   ''' This is a field, not a constant, so SetRegisterLimitsForSwVersion can overwrite it.
   ''' SaveParameterFile reads its current value.
   ''' </summary>
   Public END_CONFIGREG = T_ADDRESS_CONFIGREG.CONFIGREG_END

   Public Const START_READCONFIGREG As Integer = 0

   ''' <summary>
   ''' Input registers start at 511 and holding registers at 255. With END_INPUTREG = 526, the input
   ''' range is 511 to 526.
   ''' </summary>
   Public Const START_INPUTREG As Integer = 511
   Public END_INPUTREG = T_ADDRESS_INPUTREG.INPUTREG_END

   Public Const START_HOLDREG As Integer = 255
   Public END_HOLDREG = T_ADDRESS_HOLDINGREG.HOLDING_END

   'CONSTANTS for Modbus communication
   '==================================
   Public Const MAX_REGISTERS_TO_READ As Integer = 40
   Public Const MAX_COILS_TO_READ As Integer = 48

   Public Const MAX_REGISTERS_TO_WRITE As Integer = 40
   Public Const MAX_COILS_TO_WRITE As Integer = 48

   ''' <summary>
   ''' Each screen control is created once per instance. AddUserControls places these same objects
   ''' on the form, so their contents and their ValueChanged/ParamChanged flags persist between
   ''' screen rebuilds.
   ''' </summary>
   Private uctlCommon1 As uctlCommon = New uctlCommon()
   Private uctlDisplay1 As uctlDisplay = New uctlDisplay()
   Private uctlFanCoil1 As uctlFanCoil = New uctlFanCoil()
   Private uctlController1 As uctlController = New uctlController()
   Private uctlKey1 As uctlKey = New uctlKey()
   Private uctlTimeChannel1 As uctlTimeChannel = New uctlTimeChannel()
   Private uctlTimeChannel2 As uctlTimeChannel = New uctlTimeChannel()
   Private uctlTimeChannel3 As uctlTimeChannel = New uctlTimeChannel()
   Private uctlSetpoint1 As uctlSetpoint = New uctlSetpoint()
   ''' <summary>
   ''' WithEvents lets Handles clauses in this class respond to this control's events. This control
   ''' goes into pnlCommon, not the split panel with the other screens.
   ''' </summary>
   Private WithEvents uctlModBusParam1 As uctlModBusParam = New uctlModBusParam()
   ''' <summary>
   ''' Set from the firmware text box by StartReadFirmware, right after the firmware revision
   ''' request returns.
   ''' </summary>
   Public g_FirmWareRev As String

   Const MESSAGE_LENGTH As Integer = 14

#Region "subroutines for Configuration"

   ' ---------------------------------------------------------------------------
   ' Sub Name    : SetRegisterLimitsForSwVersion
   ' Description : Sets version dependent limits for MODBUS register
   ' Date        : 04.12.2009
   ' ---------------------------------------------------------------------------
   Public Sub SetRegisterLimitsForSwVersion()
      ' The version checks run in order. Below 1.1.x gives 101/524/271, 1.3.x gives 116/526/271,
      ' 1.4.x gives 130/526/271, and 1.5.x or 1.6.x gives 137/526/273. All other versions,
      ' including 1.1.x and 1.2.x, fall to the last branch with 115/526/271. For example, firmware
      ' "1.2.x" gives END_CONFIGREG = 115.
      If (g_swVersion < T_SW_VERSIONS.VERSION_1_1_x) Then
         END_CONFIGREG = 101         '48 bit messages could be sent
         END_INPUTREG = 524
         END_HOLDREG = 271
      ElseIf (g_swVersion = T_SW_VERSIONS.VERSION_1_3_x) Then
         END_CONFIGREG = 116
         END_INPUTREG = 526
         END_HOLDREG = 271
      ElseIf (g_swVersion = T_SW_VERSIONS.VERSION_1_4_x) Then
         END_CONFIGREG = 130
         END_INPUTREG = 526
         END_HOLDREG = 271
      ElseIf (g_swVersion = T_SW_VERSIONS.VERSION_1_5_x) Or (g_swVersion = T_SW_VERSIONS.VERSION_1_6_x) _
      Then
         END_CONFIGREG = 137
         END_INPUTREG = 526
         END_HOLDREG = 273
      Else
         END_CONFIGREG = 115         '48 bit messages could be sent
         END_INPUTREG = 526
         END_HOLDREG = 271
      End If
      ' After the limits change, six screens adjust their version-dependent items. The
      ' time-channel screens and the Modbus screen are not called here.
      uctlCommon1.SetVersionDependentControlItems()
      uctlController1.SetVersionDependentControlItems()
      uctlDisplay1.SetVersionDependentControlItems()
      uctlFanCoil1.SetVersionDependentControlItems()
      uctlKey1.SetVersionDependentControlItems()
      uctlSetpoint1.SetVersionDependentControlItems()

   End Sub


   ' ---------------------------------------------------------------------------
   ' Function Name    : CheckValues
   ' Description      : Checks if values are changed on Usercontrols
   ' Date        : 10.03.2009
   ' ---------------------------------------------------------------------------
   Public Function CheckValues() As Boolean
      Dim retVal As Boolean
      ' Or (not OrElse) evaluates every flag. If any flag is set, all nine are cleared and True is
      ' returned. The check therefore consumes the flags: a second call returns False unless a
      ' screen changes a value again.
      If (uctlCommon1.ValueChanged = True) Or _
            (uctlController1.ValueChanged = True) Or _
            (uctlDisplay1.ValueChanged = True) Or _
            (uctlFanCoil1.ValueChanged = True) Or _
            (uctlSetpoint1.ValueChanged = True) Or _
            (uctlTimeChannel1.ValueChanged = True) Or _
            (uctlTimeChannel2.ValueChanged = True) Or _
            (uctlTimeChannel3.ValueChanged = True) Or _
            (uctlKey1.ValueChanged = True) Then
         uctlCommon1.ValueChanged = False
         uctlFanCoil1.ValueChanged = False
         uctlDisplay1.ValueChanged = False
         uctlController1.ValueChanged = False
         uctlKey1.ValueChanged = False
         uctlSetpoint1.ValueChanged = False
         uctlTimeChannel1.ValueChanged = False
         uctlTimeChannel2.ValueChanged = False
         uctlTimeChannel3.ValueChanged = False
         retVal = True
      Else
         retVal = False
      End If
      Return retVal

   End Function

   ' ---------------------------------------------------------------------------
   ' Function Name    : CheckParams
   ' Description      : Checks if parameters are changed on Usercontrols
   ' Date        : 10.03.2009
   ' ---------------------------------------------------------------------------
   Public Function CheckParams() As Boolean
      Dim retVal As Boolean
      ' Works like CheckValues, but on the ParamChanged flags. A True result also clears every
      ' flag, so each change is reported once.
      If (uctlCommon1.ParamChanged = True) Or _
        (uctlController1.ParamChanged = True) Or _
        (uctlDisplay1.ParamChanged = True) Or _
        (uctlFanCoil1.ParamChanged = True) Or _
        (uctlSetpoint1.ParamChanged = True) Or _
        (uctlTimeChannel1.ParamChanged = True) Or _
        (uctlTimeChannel2.ParamChanged = True) Or _
        (uctlTimeChannel3.ParamChanged = True) Or _
        (uctlKey1.ParamChanged = True) Then
         uctlCommon1.ParamChanged = False
         uctlDisplay1.ParamChanged = False
         uctlFanCoil1.ParamChanged = False
         uctlController1.ParamChanged = False
         uctlKey1.ParamChanged = False
         uctlSetpoint1.ParamChanged = False
         uctlTimeChannel1.ParamChanged = False
         uctlTimeChannel2.ParamChanged = False
         uctlTimeChannel3.ParamChanged = False
         retVal = True
      Else
         retVal = False
      End If
      Return retVal
   End Function
   '-------------------------------------------------------------------------------------------------
   Public Sub HideControls()
      ' Hides the nine device screens but leaves the Modbus settings control as it is.
      uctlCommon1.Visible = False
      uctlDisplay1.Visible = False
      uctlFanCoil1.Visible = False
      uctlController1.Visible = False
      uctlKey1.Visible = False
      uctlSetpoint1.Visible = False
      uctlTimeChannel1.Visible = False
      uctlTimeChannel2.Visible = False
      uctlTimeChannel3.Visible = False
   End Sub
   'Date :  19.09.2008

   '-------------------------------------------------------------------------------------------------
   Public Sub InitUserControls()
      ' Unlike HideControls, this also initialises the Modbus settings control.
      uctlCommon1.InitControls()
      uctlDisplay1.InitControls()
      uctlFanCoil1.InitControls()
      uctlController1.InitControls()
      uctlKey1.InitControls()
      uctlSetpoint1.InitControls()
      uctlTimeChannel1.InitControls()
      uctlTimeChannel2.InitControls()
      uctlTimeChannel3.InitControls()
      uctlModBusParam1.InitControls()
   End Sub
   'Date :  18.09.2008

   ''' <summary>
   ''' Sets the screens to the program's default configuration, the parameter file
   ''' data\default.csv in the program's folder.
   ''' </summary>
   Public Sub SetDefaultParameters()
      ' The path is built from workingDirectory, so it points to data\default.csv under that
      ' folder.
      LoadParameterFile(IO.Path.Combine(workingDirectory, "data", "default.csv"))
   End Sub

   ''' <summary>
   ''' Puts each "address;value" line of a parameter file into its screen control through
   ''' AnalyzeConfiguration. A file with a line of another form gives a message and changes
   ''' nothing.
   ''' </summary>
   Public Function LoadParameterFile(ByVal fileName As String) As Boolean
      ' The file is parsed in two passes. Every line is checked and stored before any value
      ' reaches a screen, so one bad line anywhere rejects the whole file and leaves the screens
      ' untouched. Valid lines are then applied in file order, one register each.
      Dim addresses As New List(Of Integer)
      Dim values As New List(Of UShort)
      ' ReadAllLines is not wrapped in a Try here, so a missing or unreadable file raises its
      ' exception to the caller.
      For Each line As String In IO.File.ReadAllLines(fileName)
         ' Blank or whitespace-only lines are skipped, not treated as invalid.
         If line.Trim() = "" Then Continue For
         Dim fields() As String = line.Split(";"c)
         Dim address As Integer
         Dim value As UShort
         ' A line needs exactly one semicolon, an integer address and a value from 0 to 65535.
         ' "12;300" passes, but "12;70000", "12;-1" and "12;3;4" fail.
         If fields.Length <> 2 OrElse Not Integer.TryParse(fields(0), address) OrElse Not UShort.TryParse(fields(1), value) Then
            ' LCID 1031 gets the German message. Every other language gets English.
            If g_intLanguageLCID = 1031 Then
               MsgBox("Ungültige Zeile in der Parameterdatei: " & line)
            Else
               MsgBox("Invalid line in parameter file: " & line)
            End If
            Return False
         End If
         addresses.Add(address)
         values.Add(value)
      Next
      For i As Integer = 0 To addresses.Count - 1
         AnalyzeConfiguration(addresses(i), 1, New UShort() {values(i)})
      Next
      Return True
   End Function

   ''' <summary>
   ''' Writes the configuration registers from START_CONFIGREG up to END_CONFIGREG, as Write
   ''' parameter sends them, taken from the screens, as "address;value" lines.
   ''' </summary>
   Public Sub SaveParameterFile(ByVal fileName As String)
      ' The count is END_CONFIGREG - START_CONFIGREG. With END_CONFIGREG = 137, this gives 135
      ' values for addresses 2 to 136, so the address equal to END_CONFIGREG is not included.
      Dim values() As UShort = ReadConfiguration(START_CONFIGREG, END_CONFIGREG - START_CONFIGREG)
      Dim lines As New List(Of String)
      For i As Integer = 0 To values.Length - 1
         lines.Add((START_CONFIGREG + i) & ";" & values(i))
      Next
      IO.File.WriteAllLines(fileName, lines)
   End Sub

   '-------------------------------------------------------------------------------------------------
   Sub StartReadFirmware()
      ' The first tick comes after 50 ms. PollDevice sets the interval to 10 ms on every tick
      ' after that.
      frmMain.Tm_PollDevice.Interval = 50
      frmMain.Tm_PollDevice.Enabled = True

      frmMain.HandleParamButton(False)
      frmMain.HandleValueButton(False)
      uctlModBusParam1.cbOpenComPort.Enabled = False
      frmMain.ProgressBar1.Value = 0
      DisableAllControls()

      ' Polling is switched off, and the firmware text is read right after the request returns.
      g_cntrlTmPoll.flgPoll = False
      frmMain.HandlePollButton(False)
      frmMain.HandleMonitorCheckBoxButton(True)

      sio_readFirmwareRevision(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
      g_FirmWareRev = uctlCommon1.tbFirmware.Text
      ' Only the listed texts change g_swVersion. Any other text, such as "1.5.x", leaves the
      ' previous version in place. Only "1.0.x" also sets the three-stage fan-coil subdevice.
      Select Case uctlCommon1.tbFirmware.Text
         Case "1.0.x"
            g_swVersion = T_SW_VERSIONS.VERSION_1_0_12
            g_subdevice = T_SUBDEVICE.THREE_STAGES_FANCOIL ' Fan coil control with 3 states AUS 10%, 30%, 60%, 80%, 90% , maximal 3 fan speeds

         Case "1.1.x"
            g_swVersion = T_SW_VERSIONS.VERSION_1_1_x
         Case "1.2.x"
            g_swVersion = T_SW_VERSIONS.VERSION_1_2_x
         Case "1.3.x"
            g_swVersion = T_SW_VERSIONS.VERSION_1_3_x
         Case "1.4.x"
            g_swVersion = T_SW_VERSIONS.VERSION_1_4_x

      End Select

   End Sub

   '-------------------------------------------------------------------------------------------------
   Sub StartReadDevice(ByVal poll As Boolean, ByVal intv As Integer)

      ' intv only delays the first tick, because PollDevice sets the interval to 10 ms on each
      ' tick. StartReadDevice(False, 2000) therefore waits 2 s before continuing the read.
      frmMain.Tm_PollDevice.Interval = intv
      frmMain.Tm_PollDevice.Enabled = True

      frmMain.HandleParamButton(False)
      frmMain.HandleValueButton(False)
      uctlModBusParam1.cbOpenComPort.Enabled = False
      frmMain.ProgressBar1.Value = 0
      DisableAllControls()

      ' Polling starts at the holding registers and loops. A one-shot read starts at the
      ' configuration registers, and PollDevice later moves it on to the holding and input
      ' registers.
      If poll Then
         g_cntrlTmPoll.flgPoll = True
         frmMain.HandlePollButton(False)
         sio_readHoldingRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
      Else
         g_cntrlTmPoll.flgPoll = False
         frmMain.HandlePollButton(False)
         frmMain.HandleMonitorCheckBoxButton(False)

         sio_readConfigurationParam(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
      End If

   End Sub

   '-------------------------------------------------------------------------------------------------
   Sub StopReadDevice()
      ' Clears the retry counters, the error flag and the request state, so the next start begins
      ' at the first block with no leftover error.
      frmMain.Tm_PollDevice.Stop()
      frmMain.Tm_PollDevice.Enabled = False
      frmMain.cbMonitor.Checked = False

      frmMain.ProgressBar1.Value = 0
      g_crcErrorFlag = False
      g_cntrlTmPoll.errorCntr = 0
      g_cntrlTmPoll.repeated = 0
      g_cntrlTmPoll.flgPoll = False
      g_lastReq.cntRegsToRead = 0
      g_lastReq.nextAddrToRead = 0
      g_lastReq.sendState = T_STATE.REQ_IDLE

      uctlModBusParam1.cbOpenComPort.Enabled = True
      EnableAllControls()
      frmMain.HandleMonitorCheckBoxButton(True)
      frmMain.HandlePollButton(True)
      frmMain.HandleParamButton(True)
      frmMain.HandleValueButton(True)

   End Sub

   ' Sub-routine to start writing the desired values
   '---------------------------------------------------------------
   Sub StartWriteValues(ByVal type As Integer)

      ' Locks every start button, the port selection and the screens while a write is running.
      frmMain.HandleMonitorCheckBoxButton(False)
      frmMain.HandlePollButton(False)
      frmMain.HandleParamButton(False)
      frmMain.HandleValueButton(False)
      uctlModBusParam1.cbOpenComPort.Enabled = False
      frmMain.cbMonitor.Enabled = False

      DisableAllControls()

      ' Type 0 writes the configuration registers with a 20 ms tick, and type 1 writes the holding
      ' registers with a 10 ms tick. Any other value starts no timer and sends nothing.
      Select Case type
         ' direction config register -> ModBus
         Case 0
            frmMain.Tm_WriteValues.Interval = 20
            frmMain.Tm_WriteValues.Enabled = True

            ' This call goes through frmMain.g_ModBusDevDesc, not through this instance directly.
            frmMain.g_ModBusDevDesc.sio_writeConfigurationRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))

         Case 1    'direction holding register -> ModBus
            frmMain.Tm_WriteValues.Interval = 10
            frmMain.Tm_WriteValues.Enabled = True
            sio_writeHoldingRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))


      End Select
   End Sub

   ' Sub-routine to stop writing the desired values
   '---------------------------------------------------------------
   Sub StopWriteValues()
      ' Resets only the write timer's counters and sets the request state to idle. The read-back
      ' started by WriteValues runs afterwards.
      frmMain.Tm_WriteValues.Stop()
      frmMain.Tm_WriteValues.Enabled = False
      frmMain.cbMonitor.Checked = False

      frmMain.ProgressBar1.Value = 0
      g_crcErrorFlag = False
      g_cntrlTmWriteValues.errorCntr = 0
      g_cntrlTmWriteValues.repeated = 0

      g_lastReq.sendState = T_STATE.REQ_IDLE

      frmMain.HandleMonitorCheckBoxButton(True)
      frmMain.HandlePollButton(True)
      frmMain.HandleParamButton(True)
      frmMain.HandleValueButton(True)
      uctlModBusParam1.cbOpenComPort.Enabled = True
      EnableAllControls()

   End Sub

   '-------------------------------------------------------------------------------------------------
   Public Sub InitComPort()
      ' DropDownList limits each box to the listed items, so no free text can be typed.
      uctlModBusParam1.cbChooseComPort.DropDownStyle = ComboBoxStyle.DropDownList
      uctlModBusParam1.cbOpenComPort.DropDownStyle = ComboBoxStyle.DropDownList
      uctlModBusParam1.cbBaudRate.DropDownStyle = ComboBoxStyle.DropDownList
      uctlModBusParam1.cbMode.DropDownStyle = ComboBoxStyle.DropDownList
      uctlModBusParam1.cbParity.DropDownStyle = ComboBoxStyle.DropDownList

      uctlModBusParam1.nudDevAddress.Value = 1 'Per Default address 1

      ' initialize com port   
      uctlModBusParam1.cbChooseComPort.Items.Clear()
      Try
         ' Array.Sort uses plain string order, so "COM10" sorts before "COM2".
         Dim ports() As String = SerialPort.GetPortNames()

         ' list in increasing order
         Array.Sort(ports)
         Dim port As String
         For Each port In ports
            uctlModBusParam1.cbChooseComPort.Items.Add(port)
         Next port
         ' set default value
         uctlModBusParam1.cbChooseComPort.SelectedIndex = 0
      Catch
         ' Here 1033 selects English and every other language gets German, the reverse of the test
         ' in LoadParameterFile.
         If (g_intLanguageLCID = 1033) Then
            MsgBox("Could not find COM-Port! Please check COM-ports in Windows control panel!")
         Else
            MsgBox("Konnte keinen COM-Port finden! Bitte prüfen Sie die COM-Einträge im Geräte-Manager!")
         End If
      End Try
   End Sub
   'Date :  04.12.2009

   '-------------------------------------------------------------------------------------------------
   'TM_PollDevice.Tick
   Public Sub PollDevice()
      ' The state is read once at the start of the tick, so both branches below act on the request
      ' that was pending when the tick fired.
      Dim state As T_STATE = g_lastReq.sendState
      frmMain.Tm_PollDevice.Interval = 10

      ' The progress bar only shows activity: it steps by 5 and wraps, so 95 goes to 0.
      frmMain.ProgressBar1.Value = (frmMain.ProgressBar1.Value + 5) Mod 100

      If g_crcErrorFlag = False Then
         ' cntRegsToRead = 0 means the current register block is finished, so the next block is
         ' started. A one-shot read runs config, then holding, then input, then stops. Polling
         ' loops holding, input, holding until stopped.
         Select Case state
            Case T_STATE.REQ_READ_CONFIG_REGS
               If g_lastReq.cntRegsToRead = 0 Then
                  sio_readHoldingRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
#If DEBUG Then
                  frmMain.txtNextAddressDebug.Text = CStr(g_lastReq.nextAddrToRead)
#End If
               Else
                  sio_readConfigurationParam(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
#If DEBUG Then
                  frmMain.txtNextAddressDebug.Text = CStr(g_lastReq.nextAddrToRead)
#End If
               End If
            Case T_STATE.REQ_READ_HOLDING_REGS
               If g_lastReq.cntRegsToRead = 0 Then
                  sio_readInputRegister(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
#If DEBUG Then
                  frmMain.txtNextAddressDebug.Text = CStr(g_lastReq.nextAddrToRead)
#End If
               Else
                  sio_readHoldingRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
#If DEBUG Then
                  frmMain.txtNextAddressDebug.Text = CStr(g_lastReq.nextAddrToRead)
#End If
               End If
            Case T_STATE.REQ_READ_INPUT_REGS
               If g_lastReq.cntRegsToRead = 0 Then
                  If g_cntrlTmPoll.flgPoll Then

                     sio_readHoldingRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
#If DEBUG Then
                     frmMain.txtNextAddressDebug.Text = CStr(g_lastReq.nextAddrToRead)
#End If
                  Else
                     StopReadDevice()
                  End If
               Else
                  sio_readInputRegister(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
#If DEBUG Then
                  frmMain.txtNextAddressDebug.Text = CStr(g_lastReq.nextAddrToRead)
#End If
               End If

         End Select
         ' A successful step clears the retry count, so the retry limit applies to each request
         ' separately.
         g_cntrlTmPoll.repeated = 0
      Else
         ' repeated runs from 0 while it is at most MAX_REPEAT, so the same request is resent
         ' MAX_REPEAT + 1 times before giving up. Clearing the flag lets the next tick judge only
         ' the resent request. errorCntr is cleared only in StopReadDevice.
         If g_cntrlTmPoll.repeated <= MAX_REPEAT Then 'repeat 5 times
            Select Case state
               Case T_STATE.REQ_READ_CONFIG_REGS
                  sio_readConfigurationParam(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
               Case T_STATE.REQ_READ_HOLDING_REGS
                  sio_readHoldingRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
               Case T_STATE.REQ_READ_INPUT_REGS
                  sio_readInputRegister(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
            End Select
            g_cntrlTmPoll.repeated = g_cntrlTmPoll.repeated + 1
            g_crcErrorFlag = False
            g_cntrlTmPoll.errorCntr += 1
         Else
            ' This branch is reached only with the flag set, so once the retries are used up the
            ' read stops with a message.
            If g_crcErrorFlag Then
               MsgBox("TM_PollDevice; CRC")
               StopReadDevice()
            End If
         End If
      End If
   End Sub
   'Date :  23.09.2008

   '-------------------------------------------------------------------------------------------------
   Public Sub WriteValues()
      ' Mirrors PollDevice for writes, but does not reset the timer interval, so the 20 ms or 10
      ' ms set by StartWriteValues stays in force.
      Dim state As T_STATE = g_lastReq.sendState

      frmMain.ProgressBar1.Value = (frmMain.ProgressBar1.Value + 5) Mod 100

      If (Not g_crcErrorFlag) Then
         Select Case state
            Case T_STATE.REQ_WRITE_CONFIG_REGS
               If g_lastReq.cntRegsToWrite = 0 Then
                  ' StopWriteValues must run first. It sets the request state to idle and stops
                  ' the write timer before StartReadDevice starts a one-shot read of
                  ' configuration, holding and input registers after a 2 s delay.
                  StopWriteValues()

                  'Read back the values
                  StartReadDevice(False, 2000)
               Else
                  sio_writeConfigurationRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
#If DEBUG Then
                  frmMain.txtNextAddressDebug.Text = CStr(g_lastReq.nextAddrToWrite)
#End If
               End If

            Case T_STATE.REQ_WRITE_HOLDING_REGS
               If g_lastReq.cntRegsToWrite = 0 Then
                  StopWriteValues()
                  'Read back the values
                  StartReadDevice(False, 2000)

#If DEBUG Then
                  frmMain.txtNextAddressDebug.Text = CStr(g_lastReq.nextAddrToWrite)
#End If
               Else
                  sio_writeHoldingRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))
#If DEBUG Then
                  frmMain.txtNextAddressDebug.Text = CStr(g_lastReq.nextAddrToWrite)
#End If
               End If

         End Select
         ' Each successful step clears the retry count, so the retry limit applies to each write
         ' request separately.
         g_cntrlTmWriteValues.repeated = 0

      Else
         ' As in PollDevice, a failed write is resent up to MAX_REPEAT + 1 times, with the flag
         ' cleared before each resend. If the error remains after that, a message is shown and the
         ' write stops.
         If g_cntrlTmWriteValues.repeated <= MAX_REPEAT Then 'repeat 5 times
            Select Case state
               Case T_STATE.REQ_WRITE_CONFIG_REGS
                  sio_writeConfigurationRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))

               Case T_STATE.REQ_WRITE_HOLDING_REGS
                  sio_writeHoldingRegs(Convert.ToInt32(uctlModBusParam1.nudDevAddress.Value))

            End Select
            g_cntrlTmWriteValues.repeated += 1
            g_crcErrorFlag = False
            g_cntrlTmWriteValues.errorCntr += 1
         Else
            If g_crcErrorFlag Then
               MsgBox("TM_WriteValues; CRC")
               StopWriteValues()
            End If

         End If
      End If
   End Sub
   'Date :  23.09.2008

   '-------------------------------------------------------------------------------------------------

   Public Function AssembleTreeView(ByVal id As Integer) As Boolean Implements IDevDesc.AssembleTreeView
      ' Node Names are the same in both languages, so lookups such as Nodes("Common") work
      ' whatever text is shown. An LCID other than 1031 or 1033 leaves the tree empty but still
      ' returns True. Any exception returns False.
      Try
         frmMain.tvTopics.Nodes.Clear()
         If g_intLanguageLCID = 1031 Then
            frmMain.tvTopics.Nodes.Add("Allgemein").Name = "Common"
            frmMain.tvTopics.Nodes.Add("Display").Name = "Display"
            frmMain.tvTopics.Nodes.Add("Luefterstufe").Name = "Fancoil"
            frmMain.tvTopics.Nodes.Add("Regler").Name = "Controller"
            frmMain.tvTopics.Nodes.Add("Sollwert").Name = "Setpoint"
            frmMain.tvTopics.Nodes.Add("Tasten").Name = "Key"
            Dim tmChannelnode As TreeNode = frmMain.tvTopics.Nodes.Add("Zeitkanäle")
            tmChannelnode.Name = "TimeChannels"
            tmChannelnode.Nodes.Add("Zeitkanal 1").Name = "TimeChannel1"
            tmChannelnode.Nodes.Add("Zeitkanal 2").Name = "TimeChannel2"
            tmChannelnode.Nodes.Add("Zeitkanal 3").Name = "TimeChannel3"
            frmMain.tvTopics.SelectedNode = frmMain.tvTopics.Nodes("Common")
            frmMain.tvTopics.Select()
         ElseIf g_intLanguageLCID = 1033 Then
            frmMain.tvTopics.Nodes.Add("Common").Name = "Common"
            frmMain.tvTopics.Nodes.Add("Display").Name = "Display"
            frmMain.tvTopics.Nodes.Add("Fan coil").Name = "Fancoil"
            frmMain.tvTopics.Nodes.Add("Controller").Name = "Controller"
            frmMain.tvTopics.Nodes.Add("Setpoint").Name = "Setpoint"
            frmMain.tvTopics.Nodes.Add("Keys").Name = "Key"
            Dim tmChannelnode As TreeNode = frmMain.tvTopics.Nodes.Add("Timechannel")
            tmChannelnode.Name = "TimeChannels"
            tmChannelnode.Nodes.Add("Timechannel 1").Name = "TimeChannel1"
            tmChannelnode.Nodes.Add("Timechannel 2").Name = "TimeChannel2"
            tmChannelnode.Nodes.Add("Timechannel 3").Name = "TimeChannel3"
            frmMain.tvTopics.SelectedNode = frmMain.tvTopics.Nodes("Common")
            frmMain.tvTopics.Select()
         End If

         Return True
      Catch ex As Exception
         Return False
      End Try
   End Function

   '-------------------------------------------------------------------------------------------------


   Public Function AddUserControls() As Boolean Implements IDevDesc.AddUserControls
      'Let the tree view remain visible

      frmMain.SplitContainer1.Panel2.Controls.Clear()
      ' The panel is cleared and refilled with the same control instances, so earlier entries
      ' stay. The header labels 1 to 3 are the only thing that tells the three time-channel
      ' screens apart.
      frmMain.SplitContainer1.Panel2.Controls.Add(uctlCommon1)
      frmMain.SplitContainer1.Panel2.Controls.Add(uctlDisplay1)
      frmMain.SplitContainer1.Panel2.Controls.Add(uctlFanCoil1)
      frmMain.SplitContainer1.Panel2.Controls.Add(uctlController1)
      frmMain.SplitContainer1.Panel2.Controls.Add(uctlKey1)
      frmMain.SplitContainer1.Panel2.Controls.Add(uctlSetpoint1)
      frmMain.SplitContainer1.Panel2.Controls.Add(uctlTimeChannel1)

      uctlTimeChannel1.lblHeaderIndex.Text = "1"

      frmMain.SplitContainer1.Panel2.Controls.Add(uctlTimeChannel2)
      uctlTimeChannel2.lblHeaderIndex.Text = "2"

      frmMain.SplitContainer1.Panel2.Controls.Add(uctlTimeChannel3)
      uctlTimeChannel3.lblHeaderIndex.Text = "3"

      ' The Modbus settings control goes into its own panel, so rebuilding the device screens
      ' leaves it in place.
      frmMain.pnlCommon.Controls.Clear()
      frmMain.pnlCommon.Controls.Add(uctlModBusParam1)

      Return True
   End Function
   'Date :   21.08.2008


#End Region

End Class
