<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlComPort = New System.Windows.Forms.Panel
        Me.tbFirmwareRevValue = New System.Windows.Forms.TextBox
        Me.txtAssemblyVersion = New System.Windows.Forms.TextBox
        Me.utfMenuTextFilter = New JOYConfigSW.UserTextField
        Me.utfMenuTextType = New JOYConfigSW.UserTextField
        Me.utfComStatus = New JOYConfigSW.UserTextField
        Me.pnlCommon = New System.Windows.Forms.Panel
        Me.pbLogo = New System.Windows.Forms.PictureBox
        Me.lblRepeatDebug = New System.Windows.Forms.Label
        Me.txtRepeatDebug = New System.Windows.Forms.TextBox
        Me.lblNextAdressDebug = New System.Windows.Forms.Label
        Me.txtNextAddressDebug = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.tsiFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsiLoadParameter = New System.Windows.Forms.ToolStripMenuItem
        Me.tsiSaveParameter = New System.Windows.Forms.ToolStripMenuItem
        Me.tsiSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsiClose = New System.Windows.Forms.ToolStripMenuItem
        Me.tsiAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tsiDevice = New System.Windows.Forms.ToolStripMenuItem
        Me.FancoilModbusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FancoilECModbusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JOY3AOModbusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HC6WVModbusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HC3AOModbusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Fancoil3DIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FancoilEC3DIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JOY3AO3DIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HC6WV3DIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HC3AO3DIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsiHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.btSetToDefault = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.btSelectSwVersion = New System.Windows.Forms.Button
        Me.pnlModBusButton = New System.Windows.Forms.Panel
        Me.btRead1 = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.btWriteValues = New System.Windows.Forms.Button
        Me.cbMonitor = New System.Windows.Forms.CheckBox
        Me.btWriteParams = New System.Windows.Forms.Button
        Me.tvTopics = New System.Windows.Forms.TreeView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tm_WriteValues = New System.Windows.Forms.Timer(Me.components)
        Me.Tm_PollDevice = New System.Windows.Forms.Timer(Me.components)
        Me.Tm_PollTemperatureUnit = New System.Windows.Forms.Timer(Me.components)
        Me.pnlComPort.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlModBusButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlComPort
        '
        Me.pnlComPort.BackColor = System.Drawing.SystemColors.Window
        Me.pnlComPort.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlComPort.Controls.Add(Me.tbFirmwareRevValue)
        Me.pnlComPort.Controls.Add(Me.txtAssemblyVersion)
        Me.pnlComPort.Controls.Add(Me.utfMenuTextFilter)
        Me.pnlComPort.Controls.Add(Me.utfMenuTextType)
        Me.pnlComPort.Controls.Add(Me.utfComStatus)
        Me.pnlComPort.Controls.Add(Me.pnlCommon)
        Me.pnlComPort.Controls.Add(Me.pbLogo)
        Me.pnlComPort.Controls.Add(Me.lblRepeatDebug)
        Me.pnlComPort.Controls.Add(Me.txtRepeatDebug)
        Me.pnlComPort.Controls.Add(Me.lblNextAdressDebug)
        Me.pnlComPort.Controls.Add(Me.txtNextAddressDebug)
        Me.pnlComPort.Controls.Add(Me.MenuStrip1)
        Me.pnlComPort.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlComPort.Location = New System.Drawing.Point(0, 0)
        Me.pnlComPort.Name = "pnlComPort"
        Me.pnlComPort.Size = New System.Drawing.Size(870, 123)
        Me.pnlComPort.TabIndex = 4
        '
        'tbFirmwareRevValue
        '
        Me.tbFirmwareRevValue.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.tbFirmwareRevValue.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbFirmwareRevValue.CausesValidation = False
        Me.tbFirmwareRevValue.Enabled = False
        Me.tbFirmwareRevValue.Location = New System.Drawing.Point(370, 3)
        Me.tbFirmwareRevValue.Name = "tbFirmwareRevValue"
        Me.tbFirmwareRevValue.ReadOnly = True
        Me.tbFirmwareRevValue.Size = New System.Drawing.Size(94, 14)
        Me.tbFirmwareRevValue.TabIndex = 29
        Me.tbFirmwareRevValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAssemblyVersion
        '
        Me.txtAssemblyVersion.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtAssemblyVersion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAssemblyVersion.CausesValidation = False
        Me.txtAssemblyVersion.Enabled = False
        Me.txtAssemblyVersion.Location = New System.Drawing.Point(708, 3)
        Me.txtAssemblyVersion.Name = "txtAssemblyVersion"
        Me.txtAssemblyVersion.ReadOnly = True
        Me.txtAssemblyVersion.Size = New System.Drawing.Size(145, 14)
        Me.txtAssemblyVersion.TabIndex = 0
        Me.txtAssemblyVersion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'utfMenuTextFilter
        '
        Me.utfMenuTextFilter.BackColor = System.Drawing.Color.Black
        Me.utfMenuTextFilter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.utfMenuTextFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.utfMenuTextFilter.Location = New System.Drawing.Point(556, -2)
        Me.utfMenuTextFilter.Name = "utfMenuTextFilter"
        Me.utfMenuTextFilter.Size = New System.Drawing.Size(20, 26)
        Me.utfMenuTextFilter.TabIndex = 27
        Me.utfMenuTextFilter.Visible = False
        '
        'utfMenuTextType
        '
        Me.utfMenuTextType.BackColor = System.Drawing.Color.Black
        Me.utfMenuTextType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.utfMenuTextType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.utfMenuTextType.Location = New System.Drawing.Point(518, -2)
        Me.utfMenuTextType.Name = "utfMenuTextType"
        Me.utfMenuTextType.Size = New System.Drawing.Size(20, 26)
        Me.utfMenuTextType.TabIndex = 26
        Me.utfMenuTextType.Visible = False
        '
        'utfComStatus
        '
        Me.utfComStatus.BackColor = System.Drawing.Color.Black
        Me.utfComStatus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.utfComStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.utfComStatus.Location = New System.Drawing.Point(482, -2)
        Me.utfComStatus.Name = "utfComStatus"
        Me.utfComStatus.Size = New System.Drawing.Size(20, 26)
        Me.utfComStatus.TabIndex = 25
        Me.utfComStatus.Visible = False
        '
        'pnlCommon
        '
        Me.pnlCommon.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCommon.Location = New System.Drawing.Point(0, 24)
        Me.pnlCommon.Name = "pnlCommon"
        Me.pnlCommon.Size = New System.Drawing.Size(600, 95)
        Me.pnlCommon.TabIndex = 0
        '
        'pbLogo
        '
        Me.pbLogo.Image = CType(resources.GetObject("pbLogo.Image"), System.Drawing.Image)
        Me.pbLogo.Location = New System.Drawing.Point(610, 33)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(262, 72)
        Me.pbLogo.TabIndex = 23
        Me.pbLogo.TabStop = False
        '
        'lblRepeatDebug
        '
        Me.lblRepeatDebug.AutoSize = True
        Me.lblRepeatDebug.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepeatDebug.Location = New System.Drawing.Point(648, 82)
        Me.lblRepeatDebug.Name = "lblRepeatDebug"
        Me.lblRepeatDebug.Size = New System.Drawing.Size(97, 14)
        Me.lblRepeatDebug.TabIndex = 18
        Me.lblRepeatDebug.Text = "Wiederholungen"
        '
        'txtRepeatDebug
        '
        Me.txtRepeatDebug.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRepeatDebug.Location = New System.Drawing.Point(761, 77)
        Me.txtRepeatDebug.Name = "txtRepeatDebug"
        Me.txtRepeatDebug.Size = New System.Drawing.Size(83, 22)
        Me.txtRepeatDebug.TabIndex = 17
        '
        'lblNextAdressDebug
        '
        Me.lblNextAdressDebug.AutoSize = True
        Me.lblNextAdressDebug.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextAdressDebug.Location = New System.Drawing.Point(648, 56)
        Me.lblNextAdressDebug.Name = "lblNextAdressDebug"
        Me.lblNextAdressDebug.Size = New System.Drawing.Size(98, 14)
        Me.lblNextAdressDebug.TabIndex = 16
        Me.lblNextAdressDebug.Text = "Nächste Adresse"
        '
        'txtNextAddressDebug
        '
        Me.txtNextAddressDebug.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNextAddressDebug.Location = New System.Drawing.Point(761, 51)
        Me.txtNextAddressDebug.Name = "txtNextAddressDebug"
        Me.txtNextAddressDebug.Size = New System.Drawing.Size(83, 22)
        Me.txtNextAddressDebug.TabIndex = 15
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiFile, Me.tsiAbout, Me.tsiDevice, Me.tsiHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(866, 24)
        Me.MenuStrip1.TabIndex = 21
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsiFile
        '
        Me.tsiFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsiLoadParameter, Me.tsiSaveParameter, Me.tsiSeparator1, Me.tsiClose})
        Me.tsiFile.Name = "tsiFile"
        Me.tsiFile.Size = New System.Drawing.Size(46, 20)
        Me.tsiFile.Text = "Datei"
        '
        'tsiLoadParameter
        '
        Me.tsiLoadParameter.Name = "tsiLoadParameter"
        Me.tsiLoadParameter.Size = New System.Drawing.Size(182, 22)
        Me.tsiLoadParameter.Text = "Parameter laden"
        '
        'tsiSaveParameter
        '
        Me.tsiSaveParameter.Name = "tsiSaveParameter"
        Me.tsiSaveParameter.Size = New System.Drawing.Size(182, 22)
        Me.tsiSaveParameter.Text = "Parameter speichern"
        '
        'tsiSeparator1
        '
        Me.tsiSeparator1.Name = "tsiSeparator1"
        Me.tsiSeparator1.Size = New System.Drawing.Size(179, 6)
        '
        'tsiClose
        '
        Me.tsiClose.Name = "tsiClose"
        Me.tsiClose.Size = New System.Drawing.Size(182, 22)
        Me.tsiClose.Text = "Beenden"
        '
        'tsiAbout
        '
        Me.tsiAbout.Name = "tsiAbout"
        Me.tsiAbout.Size = New System.Drawing.Size(44, 20)
        Me.tsiAbout.Text = "Über"
        '
        'tsiDevice
        '
        Me.tsiDevice.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FancoilModbusToolStripMenuItem, Me.FancoilECModbusToolStripMenuItem, Me.JOY3AOModbusToolStripMenuItem, Me.HC6WVModbusToolStripMenuItem, Me.HC3AOModbusToolStripMenuItem, Me.Fancoil3DIToolStripMenuItem, Me.FancoilEC3DIToolStripMenuItem, Me.JOY3AO3DIToolStripMenuItem, Me.HC6WV3DIToolStripMenuItem, Me.HC3AO3DIToolStripMenuItem})
        Me.tsiDevice.Name = "tsiDevice"
        Me.tsiDevice.Size = New System.Drawing.Size(47, 20)
        Me.tsiDevice.Text = "Gerät"
        '
        'FancoilModbusToolStripMenuItem
        '
        Me.FancoilModbusToolStripMenuItem.Name = "FancoilModbusToolStripMenuItem"
        Me.FancoilModbusToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.FancoilModbusToolStripMenuItem.Text = "Fancoil Modbus (230V)"
        Me.FancoilModbusToolStripMenuItem.Visible = False
        '
        'FancoilECModbusToolStripMenuItem
        '
        Me.FancoilECModbusToolStripMenuItem.Name = "FancoilECModbusToolStripMenuItem"
        Me.FancoilECModbusToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.FancoilECModbusToolStripMenuItem.Text = "Fancoil EC Modbus (230V)"
        '
        'JOY3AOModbusToolStripMenuItem
        '
        Me.JOY3AOModbusToolStripMenuItem.Name = "JOY3AOModbusToolStripMenuItem"
        Me.JOY3AOModbusToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.JOY3AOModbusToolStripMenuItem.Text = "Fancoil EC 3AO Modbus (24V)"
        '
        'HC6WVModbusToolStripMenuItem
        '
        Me.HC6WVModbusToolStripMenuItem.Name = "HC6WVModbusToolStripMenuItem"
        Me.HC6WVModbusToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.HC6WVModbusToolStripMenuItem.Text = "HC Modbus (230V)"
        '
        'HC3AOModbusToolStripMenuItem
        '
        Me.HC3AOModbusToolStripMenuItem.Name = "HC3AOModbusToolStripMenuItem"
        Me.HC3AOModbusToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.HC3AOModbusToolStripMenuItem.Text = "HC 3AO Modbus (24V)"
        '
        'Fancoil3DIToolStripMenuItem
        '
        Me.Fancoil3DIToolStripMenuItem.Name = "Fancoil3DIToolStripMenuItem"
        Me.Fancoil3DIToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.Fancoil3DIToolStripMenuItem.Text = "Fancoil 3DI (230V)"
        Me.Fancoil3DIToolStripMenuItem.Visible = False
        '
        'FancoilEC3DIToolStripMenuItem
        '
        Me.FancoilEC3DIToolStripMenuItem.Name = "FancoilEC3DIToolStripMenuItem"
        Me.FancoilEC3DIToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.FancoilEC3DIToolStripMenuItem.Text = "Fancoil EC 3DI (230V)"
        '
        'JOY3AO3DIToolStripMenuItem
        '
        Me.JOY3AO3DIToolStripMenuItem.Name = "JOY3AO3DIToolStripMenuItem"
        Me.JOY3AO3DIToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.JOY3AO3DIToolStripMenuItem.Text = "Fancoil EC 3AO 3DI (24V)"
        '
        'HC6WV3DIToolStripMenuItem
        '
        Me.HC6WV3DIToolStripMenuItem.Name = "HC6WV3DIToolStripMenuItem"
        Me.HC6WV3DIToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.HC6WV3DIToolStripMenuItem.Text = "HC 3DI (230V)"
        '
        'HC3AO3DIToolStripMenuItem
        '
        Me.HC3AO3DIToolStripMenuItem.Name = "HC3AO3DIToolStripMenuItem"
        Me.HC3AO3DIToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.HC3AO3DIToolStripMenuItem.Text = "HC 3AO 3DI (24V)"
        '
        'tsiHelp
        '
        Me.tsiHelp.Name = "tsiHelp"
        Me.tsiHelp.Size = New System.Drawing.Size(44, 20)
        Me.tsiHelp.Text = "Hilfe"
        '
        'btSetToDefault
        '
        Me.btSetToDefault.Location = New System.Drawing.Point(28, 23)
        Me.btSetToDefault.Name = "btSetToDefault"
        Me.btSetToDefault.Size = New System.Drawing.Size(147, 39)
        Me.btSetToDefault.TabIndex = 28
        Me.btSetToDefault.Text = "Auf Default-Werte setzen"
        Me.btSetToDefault.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 123)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.btSelectSwVersion)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btSetToDefault)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlModBusButton)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tvTopics)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Size = New System.Drawing.Size(870, 710)
        Me.SplitContainer1.SplitterDistance = 208
        Me.SplitContainer1.TabIndex = 5
        '
        'btSelectSwVersion
        '
        Me.btSelectSwVersion.Location = New System.Drawing.Point(28, 85)
        Me.btSelectSwVersion.Name = "btSelectSwVersion"
        Me.btSelectSwVersion.Size = New System.Drawing.Size(147, 39)
        Me.btSelectSwVersion.TabIndex = 29
        Me.btSelectSwVersion.Text = "Software-Version wählen"
        Me.btSelectSwVersion.UseVisualStyleBackColor = True
        '
        'pnlModBusButton
        '
        Me.pnlModBusButton.BackColor = System.Drawing.Color.White
        Me.pnlModBusButton.Controls.Add(Me.btRead1)
        Me.pnlModBusButton.Controls.Add(Me.ProgressBar1)
        Me.pnlModBusButton.Controls.Add(Me.btWriteValues)
        Me.pnlModBusButton.Controls.Add(Me.cbMonitor)
        Me.pnlModBusButton.Controls.Add(Me.btWriteParams)
        Me.pnlModBusButton.Location = New System.Drawing.Point(3, 563)
        Me.pnlModBusButton.Name = "pnlModBusButton"
        Me.pnlModBusButton.Size = New System.Drawing.Size(209, 132)
        Me.pnlModBusButton.TabIndex = 11
        Me.pnlModBusButton.Visible = False
        '
        'btRead1
        '
        Me.btRead1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRead1.Location = New System.Drawing.Point(4, 13)
        Me.btRead1.Name = "btRead1"
        Me.btRead1.Size = New System.Drawing.Size(86, 33)
        Me.btRead1.TabIndex = 7
        Me.btRead1.Text = "Auslesen"
        Me.btRead1.UseVisualStyleBackColor = True
        Me.btRead1.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(4, 102)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(196, 15)
        Me.ProgressBar1.TabIndex = 7
        '
        'btWriteValues
        '
        Me.btWriteValues.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWriteValues.Location = New System.Drawing.Point(3, 60)
        Me.btWriteValues.Name = "btWriteValues"
        Me.btWriteValues.Size = New System.Drawing.Size(86, 36)
        Me.btWriteValues.TabIndex = 9
        Me.btWriteValues.Text = "Werte schreiben"
        Me.btWriteValues.UseVisualStyleBackColor = True
        Me.btWriteValues.Visible = False
        '
        'cbMonitor
        '
        Me.cbMonitor.AutoSize = True
        Me.cbMonitor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMonitor.Location = New System.Drawing.Point(113, 22)
        Me.cbMonitor.Name = "cbMonitor"
        Me.cbMonitor.Size = New System.Drawing.Size(62, 17)
        Me.cbMonitor.TabIndex = 8
        Me.cbMonitor.Text = "Monitor"
        Me.cbMonitor.UseVisualStyleBackColor = True
        Me.cbMonitor.Visible = False
        '
        'btWriteParams
        '
        Me.btWriteParams.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btWriteParams.Location = New System.Drawing.Point(113, 60)
        Me.btWriteParams.Name = "btWriteParams"
        Me.btWriteParams.Size = New System.Drawing.Size(86, 36)
        Me.btWriteParams.TabIndex = 10
        Me.btWriteParams.Text = "Parameter schreiben"
        Me.btWriteParams.UseVisualStyleBackColor = True
        Me.btWriteParams.Visible = False
        '
        'tvTopics
        '
        Me.tvTopics.BackColor = System.Drawing.Color.White
        Me.tvTopics.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvTopics.LineColor = System.Drawing.Color.White
        Me.tvTopics.Location = New System.Drawing.Point(0, 130)
        Me.tvTopics.Name = "tvTopics"
        Me.tvTopics.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tvTopics.Size = New System.Drawing.Size(209, 427)
        Me.tvTopics.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 833)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(870, 0)
        Me.Panel1.TabIndex = 6
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(887, 832)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.pnlComPort)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(1280, 1000)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JOY Konfiguration"
        Me.pnlComPort.ResumeLayout(False)
        Me.pnlComPort.PerformLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlModBusButton.ResumeLayout(False)
        Me.pnlModBusButton.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlComPort As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tvTopics As System.Windows.Forms.TreeView
    Friend WithEvents txtNextAddressDebug As System.Windows.Forms.TextBox
    Friend WithEvents lblRepeatDebug As System.Windows.Forms.Label
    Friend WithEvents txtRepeatDebug As System.Windows.Forms.TextBox
    Friend WithEvents lblNextAdressDebug As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsiFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiLoadParameter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiSaveParameter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsiClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsiHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pbLogo As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlCommon As System.Windows.Forms.Panel
    Friend WithEvents Tm_WriteValues As System.Windows.Forms.Timer
    Friend WithEvents Tm_PollDevice As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents cbMonitor As System.Windows.Forms.CheckBox
    Friend WithEvents btWriteParams As System.Windows.Forms.Button
    Friend WithEvents btRead1 As System.Windows.Forms.Button
    Friend WithEvents btWriteValues As System.Windows.Forms.Button
    Friend WithEvents pnlModBusButton As System.Windows.Forms.Panel
    Friend WithEvents utfMenuTextFilter As UserTextField
    Friend WithEvents utfMenuTextType As UserTextField
    Friend WithEvents utfComStatus As UserTextField
    Friend WithEvents Tm_PollTemperatureUnit As System.Windows.Forms.Timer
    Friend WithEvents btSetToDefault As System.Windows.Forms.Button
    Friend WithEvents tsiDevice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FancoilModbusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FancoilECModbusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Fancoil3DIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FancoilEC3DIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtAssemblyVersion As System.Windows.Forms.TextBox
    Friend WithEvents tbFirmwareRevValue As System.Windows.Forms.TextBox
    Friend WithEvents btSelectSwVersion As System.Windows.Forms.Button
    Friend WithEvents HC6WVModbusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HC6WV3DIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JOY3AOModbusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JOY3AO3DIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HC3AOModbusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HC3AO3DIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


End Class
