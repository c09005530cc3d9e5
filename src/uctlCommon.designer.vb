<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctlCommon
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlp = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.lblHeaderCom = New System.Windows.Forms.Label()
        Me.pnlConfigurationHeader = New System.Windows.Forms.Panel()
        Me.lblConfigurationHeader = New System.Windows.Forms.Label()
        Me.pnlConfiguration = New System.Windows.Forms.Panel()
        Me.cbOccupEcoContext = New System.Windows.Forms.ComboBox()
        Me.lblOccupEcoContext = New System.Windows.Forms.Label()
        Me.cbValuesAfterReset = New System.Windows.Forms.ComboBox()
        Me.lblValuesAfterReset = New System.Windows.Forms.Label()
        Me.cbDeviceStateAfterReset = New System.Windows.Forms.ComboBox()
        Me.lblDeviceStateAfterReset = New System.Windows.Forms.Label()
        Me.cbInput2Potfree = New System.Windows.Forms.ComboBox()
        Me.lblInput2Potfree = New System.Windows.Forms.Label()
        Me.cb230VInput = New System.Windows.Forms.ComboBox()
        Me.lbl230VInput = New System.Windows.Forms.Label()
        Me.cbUniversalInput = New System.Windows.Forms.ComboBox()
        Me.lblUniversalInput = New System.Windows.Forms.Label()
        Me.cbMaxCoolLoad = New System.Windows.Forms.ComboBox()
        Me.lblMaxCoolLoad = New System.Windows.Forms.Label()
        Me.cbMaxHeatLoad = New System.Windows.Forms.ComboBox()
        Me.lblMaxHeatLoad = New System.Windows.Forms.Label()
        Me.cbLanguage = New System.Windows.Forms.ComboBox()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.nudInternalSensorOffset = New System.Windows.Forms.NumericUpDown()
        Me.lblInternalSensorOffset = New System.Windows.Forms.Label()
        Me.nudExternalSensorOffset = New System.Windows.Forms.NumericUpDown()
        Me.lblExternalSensorOffset = New System.Windows.Forms.Label()
        Me.cbDaylightSaving = New System.Windows.Forms.ComboBox()
        Me.lblDaylightSaving = New System.Windows.Forms.Label()
        Me.lblUnitTemperature = New System.Windows.Forms.Label()
        Me.cbUnitTemperature = New System.Windows.Forms.ComboBox()
        Me.lblUnitCode = New System.Windows.Forms.Label()
        Me.lblFirmware = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.cbFormatHour = New System.Windows.Forms.ComboBox()
        Me.lblFormatTime = New System.Windows.Forms.Label()
        Me.tbUnitCode = New System.Windows.Forms.TextBox()
        Me.tbFirmware = New System.Windows.Forms.TextBox()
        Me.cbFormatDate = New System.Windows.Forms.ComboBox()
        Me.lblFormatDate = New System.Windows.Forms.Label()
        Me.nudLocation = New System.Windows.Forms.NumericUpDown()
        Me.pnlInputHeader = New System.Windows.Forms.Panel()
        Me.lblInputHeader = New System.Windows.Forms.Label()
        Me.pnlInput = New System.Windows.Forms.Panel()
        Me.cbEnergyHoldOffInput = New System.Windows.Forms.ComboBox()
        Me.cbDewpointInput = New System.Windows.Forms.ComboBox()
        Me.cbOccupancyInput = New System.Windows.Forms.ComboBox()
        Me.lblDewpointInput = New System.Windows.Forms.Label()
        Me.lblOccupancyInput = New System.Windows.Forms.Label()
        Me.lblEnergyHoldOffInput = New System.Windows.Forms.Label()
        Me.lblDeviceState = New System.Windows.Forms.Label()
        Me.cbDeviceState = New System.Windows.Forms.ComboBox()
        Me.pnlOutputHeader = New System.Windows.Forms.Panel()
        Me.lblOutputHeader = New System.Windows.Forms.Label()
        Me.pnlOutput = New System.Windows.Forms.Panel()
        Me.lblWindowContactValue = New System.Windows.Forms.Label()
        Me.lblWindowContactText = New System.Windows.Forms.Label()
        Me.lblDewPointValue = New System.Windows.Forms.Label()
        Me.lblOccupancyValue = New System.Windows.Forms.Label()
        Me.lblDewPointText = New System.Windows.Forms.Label()
        Me.lblOccupancyText = New System.Windows.Forms.Label()
        Me.lblInput1Value = New System.Windows.Forms.Label()
        Me.lblInput1Text = New System.Windows.Forms.Label()
        Me.lblTempUnit2 = New System.Windows.Forms.Label()
        Me.lblTempUnit1 = New System.Windows.Forms.Label()
        Me.lblTemperatureExternValue = New System.Windows.Forms.Label()
        Me.lblTemperatureInternValue = New System.Windows.Forms.Label()
        Me.lbl230VInputValue = New System.Windows.Forms.Label()
        Me.tbTemperatureExtern = New System.Windows.Forms.TextBox()
        Me.lbl230VInputText = New System.Windows.Forms.Label()
        Me.lblTemperatureExternText = New System.Windows.Forms.Label()
        Me.tbTemperatureIntern = New System.Windows.Forms.TextBox()
        Me.lblTemperatureInternText = New System.Windows.Forms.Label()
        Me.tlp.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlConfigurationHeader.SuspendLayout()
        Me.pnlConfiguration.SuspendLayout()
        CType(Me.nudInternalSensorOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudExternalSensorOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInputHeader.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.pnlOutputHeader.SuspendLayout()
        Me.pnlOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlp
        '
        Me.tlp.BackColor = System.Drawing.Color.White
        Me.tlp.ColumnCount = 1
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp.Controls.Add(Me.pnlHeader, 0, 0)
        Me.tlp.Controls.Add(Me.pnlConfigurationHeader, 0, 1)
        Me.tlp.Controls.Add(Me.pnlConfiguration, 0, 2)
        Me.tlp.Controls.Add(Me.pnlInputHeader, 0, 3)
        Me.tlp.Controls.Add(Me.pnlInput, 0, 4)
        Me.tlp.Controls.Add(Me.pnlOutputHeader, 0, 5)
        Me.tlp.Controls.Add(Me.pnlOutput, 0, 6)
        Me.tlp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp.Location = New System.Drawing.Point(0, 0)
        Me.tlp.Name = "tlp"
        Me.tlp.RowCount = 7
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 320.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlp.Size = New System.Drawing.Size(654, 710)
        Me.tlp.TabIndex = 0
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlHeader.Controls.Add(Me.lblHeaderCom)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHeader.Location = New System.Drawing.Point(3, 3)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(648, 34)
        Me.pnlHeader.TabIndex = 0
        '
        'lblHeaderCom
        '
        Me.lblHeaderCom.AutoSize = True
        Me.lblHeaderCom.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderCom.Location = New System.Drawing.Point(3, 10)
        Me.lblHeaderCom.Name = "lblHeaderCom"
        Me.lblHeaderCom.Size = New System.Drawing.Size(85, 16)
        Me.lblHeaderCom.TabIndex = 0
        Me.lblHeaderCom.Text = "+ Allgemein"
        '
        'pnlConfigurationHeader
        '
        Me.pnlConfigurationHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlConfigurationHeader.Controls.Add(Me.lblConfigurationHeader)
        Me.pnlConfigurationHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfigurationHeader.Location = New System.Drawing.Point(3, 43)
        Me.pnlConfigurationHeader.Name = "pnlConfigurationHeader"
        Me.pnlConfigurationHeader.Size = New System.Drawing.Size(648, 29)
        Me.pnlConfigurationHeader.TabIndex = 1
        '
        'lblConfigurationHeader
        '
        Me.lblConfigurationHeader.AutoSize = True
        Me.lblConfigurationHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConfigurationHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigurationHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblConfigurationHeader.Name = "lblConfigurationHeader"
        Me.lblConfigurationHeader.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.lblConfigurationHeader.Size = New System.Drawing.Size(181, 21)
        Me.lblConfigurationHeader.TabIndex = 0
        Me.lblConfigurationHeader.Text = "++Konfigurationsregister"
        '
        'pnlConfiguration
        '
        Me.pnlConfiguration.BackColor = System.Drawing.Color.White
        Me.pnlConfiguration.Controls.Add(Me.cbOccupEcoContext)
        Me.pnlConfiguration.Controls.Add(Me.lblOccupEcoContext)
        Me.pnlConfiguration.Controls.Add(Me.cbValuesAfterReset)
        Me.pnlConfiguration.Controls.Add(Me.lblValuesAfterReset)
        Me.pnlConfiguration.Controls.Add(Me.cbDeviceStateAfterReset)
        Me.pnlConfiguration.Controls.Add(Me.lblDeviceStateAfterReset)
        Me.pnlConfiguration.Controls.Add(Me.cbInput2Potfree)
        Me.pnlConfiguration.Controls.Add(Me.lblInput2Potfree)
        Me.pnlConfiguration.Controls.Add(Me.cb230VInput)
        Me.pnlConfiguration.Controls.Add(Me.lbl230VInput)
        Me.pnlConfiguration.Controls.Add(Me.cbUniversalInput)
        Me.pnlConfiguration.Controls.Add(Me.lblUniversalInput)
        Me.pnlConfiguration.Controls.Add(Me.cbMaxCoolLoad)
        Me.pnlConfiguration.Controls.Add(Me.lblMaxCoolLoad)
        Me.pnlConfiguration.Controls.Add(Me.cbMaxHeatLoad)
        Me.pnlConfiguration.Controls.Add(Me.lblMaxHeatLoad)
        Me.pnlConfiguration.Controls.Add(Me.cbLanguage)
        Me.pnlConfiguration.Controls.Add(Me.lblLanguage)
        Me.pnlConfiguration.Controls.Add(Me.nudInternalSensorOffset)
        Me.pnlConfiguration.Controls.Add(Me.lblInternalSensorOffset)
        Me.pnlConfiguration.Controls.Add(Me.nudExternalSensorOffset)
        Me.pnlConfiguration.Controls.Add(Me.lblExternalSensorOffset)
        Me.pnlConfiguration.Controls.Add(Me.cbDaylightSaving)
        Me.pnlConfiguration.Controls.Add(Me.lblDaylightSaving)
        Me.pnlConfiguration.Controls.Add(Me.lblUnitTemperature)
        Me.pnlConfiguration.Controls.Add(Me.cbUnitTemperature)
        Me.pnlConfiguration.Controls.Add(Me.lblUnitCode)
        Me.pnlConfiguration.Controls.Add(Me.lblFirmware)
        Me.pnlConfiguration.Controls.Add(Me.lblLocation)
        Me.pnlConfiguration.Controls.Add(Me.cbFormatHour)
        Me.pnlConfiguration.Controls.Add(Me.lblFormatTime)
        Me.pnlConfiguration.Controls.Add(Me.tbUnitCode)
        Me.pnlConfiguration.Controls.Add(Me.tbFirmware)
        Me.pnlConfiguration.Controls.Add(Me.cbFormatDate)
        Me.pnlConfiguration.Controls.Add(Me.lblFormatDate)
        Me.pnlConfiguration.Controls.Add(Me.nudLocation)
        Me.pnlConfiguration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfiguration.Location = New System.Drawing.Point(3, 78)
        Me.pnlConfiguration.Name = "pnlConfiguration"
        Me.pnlConfiguration.Size = New System.Drawing.Size(648, 314)
        Me.pnlConfiguration.TabIndex = 2
        '
        'cbOccupEcoContext
        '
        Me.cbOccupEcoContext.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOccupEcoContext.FormattingEnabled = True
        Me.cbOccupEcoContext.Items.AddRange(New Object() {"keine Übersteuerung", "BELEGT übersteuert ECO"})
        Me.cbOccupEcoContext.Location = New System.Drawing.Point(487, 281)
        Me.cbOccupEcoContext.Name = "cbOccupEcoContext"
        Me.cbOccupEcoContext.Size = New System.Drawing.Size(146, 21)
        Me.cbOccupEcoContext.TabIndex = 125
        '
        'lblOccupEcoContext
        '
        Me.lblOccupEcoContext.AutoSize = True
        Me.lblOccupEcoContext.Location = New System.Drawing.Point(334, 284)
        Me.lblOccupEcoContext.Name = "lblOccupEcoContext"
        Me.lblOccupEcoContext.Size = New System.Drawing.Size(145, 13)
        Me.lblOccupEcoContext.TabIndex = 124
        Me.lblOccupEcoContext.Text = "Präsenz/ECO-Übersteuerung"
        '
        'cbValuesAfterReset
        '
        Me.cbValuesAfterReset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbValuesAfterReset.FormattingEnabled = True
        Me.cbValuesAfterReset.Items.AddRange(New Object() {"Behalten", "Rücksetzen"})
        Me.cbValuesAfterReset.Location = New System.Drawing.Point(193, 281)
        Me.cbValuesAfterReset.Name = "cbValuesAfterReset"
        Me.cbValuesAfterReset.Size = New System.Drawing.Size(105, 21)
        Me.cbValuesAfterReset.TabIndex = 123
        '
        'lblValuesAfterReset
        '
        Me.lblValuesAfterReset.AutoSize = True
        Me.lblValuesAfterReset.Location = New System.Drawing.Point(16, 284)
        Me.lblValuesAfterReset.Name = "lblValuesAfterReset"
        Me.lblValuesAfterReset.Size = New System.Drawing.Size(113, 13)
        Me.lblValuesAfterReset.TabIndex = 122
        Me.lblValuesAfterReset.Text = "Werte nach Power On"
        '
        'cbDeviceStateAfterReset
        '
        Me.cbDeviceStateAfterReset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDeviceStateAfterReset.FormattingEnabled = True
        Me.cbDeviceStateAfterReset.Items.AddRange(New Object() {"Standby", "Letzter Zustand", "An"})
        Me.cbDeviceStateAfterReset.Location = New System.Drawing.Point(193, 254)
        Me.cbDeviceStateAfterReset.Name = "cbDeviceStateAfterReset"
        Me.cbDeviceStateAfterReset.Size = New System.Drawing.Size(104, 21)
        Me.cbDeviceStateAfterReset.TabIndex = 121
        '
        'lblDeviceStateAfterReset
        '
        Me.lblDeviceStateAfterReset.AutoSize = True
        Me.lblDeviceStateAfterReset.Location = New System.Drawing.Point(15, 257)
        Me.lblDeviceStateAfterReset.Name = "lblDeviceStateAfterReset"
        Me.lblDeviceStateAfterReset.Size = New System.Drawing.Size(153, 13)
        Me.lblDeviceStateAfterReset.TabIndex = 120
        Me.lblDeviceStateAfterReset.Text = "Gerätezustand nach Power On"
        '
        'cbInput2Potfree
        '
        Me.cbInput2Potfree.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbInput2Potfree.FormattingEnabled = True
        Me.cbInput2Potfree.Items.AddRange(New Object() {"Nicht verwendet", "Ch-Over Schließer", "Fenster Schließer", "Präsenz Schließer", "Taupunkt Schließer", "Ch-Over Öffner", "Fenster Öffner", "Präsenz Öffner", "Taupunkt Öffner", "Keycard Schließer", "Keycard Öffner"})
        Me.cbInput2Potfree.Location = New System.Drawing.Point(468, 202)
        Me.cbInput2Potfree.Name = "cbInput2Potfree"
        Me.cbInput2Potfree.Size = New System.Drawing.Size(165, 21)
        Me.cbInput2Potfree.TabIndex = 119
        Me.cbInput2Potfree.Visible = False
        '
        'lblInput2Potfree
        '
        Me.lblInput2Potfree.AutoSize = True
        Me.lblInput2Potfree.Location = New System.Drawing.Point(334, 205)
        Me.lblInput2Potfree.Name = "lblInput2Potfree"
        Me.lblInput2Potfree.Size = New System.Drawing.Size(115, 13)
        Me.lblInput2Potfree.TabIndex = 118
        Me.lblInput2Potfree.Text = "Eingang 2 Potenzialfrei"
        Me.lblInput2Potfree.Visible = False
        '
        'cb230VInput
        '
        Me.cb230VInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb230VInput.FormattingEnabled = True
        Me.cb230VInput.Items.AddRange(New Object() {"Nicht verwendet", "Ch-Over Schließer", "Fensterkontakt Schließer", "Präsenzkontakt Schließer", "Taupunktkontakt Schließer", "Change-Over Öffner", "Fensterkontakt Öffner", "Präsenzkontakt Öffner", "Taupunktkontakt Öffner"})
        Me.cb230VInput.Location = New System.Drawing.Point(468, 229)
        Me.cb230VInput.Name = "cb230VInput"
        Me.cb230VInput.Size = New System.Drawing.Size(165, 21)
        Me.cb230VInput.TabIndex = 117
        '
        'lbl230VInput
        '
        Me.lbl230VInput.AutoSize = True
        Me.lbl230VInput.Location = New System.Drawing.Point(334, 229)
        Me.lbl230VInput.Name = "lbl230VInput"
        Me.lbl230VInput.Size = New System.Drawing.Size(74, 13)
        Me.lbl230VInput.TabIndex = 116
        Me.lbl230VInput.Text = "Eingang 230V"
        '
        'cbUniversalInput
        '
        Me.cbUniversalInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUniversalInput.FormattingEnabled = True
        Me.cbUniversalInput.Items.AddRange(New Object() {"Nicht verwendet", "Ext. Sensor (NTC10k)", "Ch-Over NTC10k", "Ch-Over Schließer", "Fenster Schließer", "Präsenz Schließer", "Taupunkt Schließer", "Ch-Over Öffner", "Fenster Öffner", "Präsenz Öffner", "Taupunkt Öffner", "Keycard Switch Schließer", "Keycard Switch Öffner"})
        Me.cbUniversalInput.Location = New System.Drawing.Point(468, 175)
        Me.cbUniversalInput.Name = "cbUniversalInput"
        Me.cbUniversalInput.Size = New System.Drawing.Size(165, 21)
        Me.cbUniversalInput.TabIndex = 115
        '
        'lblUniversalInput
        '
        Me.lblUniversalInput.AutoSize = True
        Me.lblUniversalInput.Location = New System.Drawing.Point(334, 178)
        Me.lblUniversalInput.Name = "lblUniversalInput"
        Me.lblUniversalInput.Size = New System.Drawing.Size(102, 13)
        Me.lblUniversalInput.TabIndex = 114
        Me.lblUniversalInput.Text = "Eingang 1 Universal"
        '
        'cbMaxCoolLoad
        '
        Me.cbMaxCoolLoad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMaxCoolLoad.FormattingEnabled = True
        Me.cbMaxCoolLoad.Items.AddRange(New Object() {"<2A", "<4A", "<6A"})
        Me.cbMaxCoolLoad.Location = New System.Drawing.Point(468, 93)
        Me.cbMaxCoolLoad.Name = "cbMaxCoolLoad"
        Me.cbMaxCoolLoad.Size = New System.Drawing.Size(165, 21)
        Me.cbMaxCoolLoad.TabIndex = 112
        '
        'lblMaxCoolLoad
        '
        Me.lblMaxCoolLoad.AutoSize = True
        Me.lblMaxCoolLoad.Location = New System.Drawing.Point(334, 96)
        Me.lblMaxCoolLoad.Name = "lblMaxCoolLoad"
        Me.lblMaxCoolLoad.Size = New System.Drawing.Size(89, 13)
        Me.lblMaxCoolLoad.TabIndex = 113
        Me.lblMaxCoolLoad.Text = "Max. Last Kühlen"
        '
        'cbMaxHeatLoad
        '
        Me.cbMaxHeatLoad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMaxHeatLoad.FormattingEnabled = True
        Me.cbMaxHeatLoad.Items.AddRange(New Object() {"<2A", "<4A", "<6A"})
        Me.cbMaxHeatLoad.Location = New System.Drawing.Point(468, 66)
        Me.cbMaxHeatLoad.Name = "cbMaxHeatLoad"
        Me.cbMaxHeatLoad.Size = New System.Drawing.Size(165, 21)
        Me.cbMaxHeatLoad.TabIndex = 110
        '
        'lblMaxHeatLoad
        '
        Me.lblMaxHeatLoad.AutoSize = True
        Me.lblMaxHeatLoad.Location = New System.Drawing.Point(334, 69)
        Me.lblMaxHeatLoad.Name = "lblMaxHeatLoad"
        Me.lblMaxHeatLoad.Size = New System.Drawing.Size(89, 13)
        Me.lblMaxHeatLoad.TabIndex = 111
        Me.lblMaxHeatLoad.Text = "Max. Last Heizen"
        '
        'cbLanguage
        '
        Me.cbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLanguage.FormattingEnabled = True
        Me.cbLanguage.Items.AddRange(New Object() {"deutsch/german", "englisch/english"})
        Me.cbLanguage.Location = New System.Drawing.Point(149, 67)
        Me.cbLanguage.Name = "cbLanguage"
        Me.cbLanguage.Size = New System.Drawing.Size(148, 21)
        Me.cbLanguage.TabIndex = 108
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Location = New System.Drawing.Point(16, 69)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(47, 13)
        Me.lblLanguage.TabIndex = 109
        Me.lblLanguage.Text = "Sprache"
        '
        'nudInternalSensorOffset
        '
        Me.nudInternalSensorOffset.DecimalPlaces = 1
        Me.nudInternalSensorOffset.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudInternalSensorOffset.Location = New System.Drawing.Point(149, 181)
        Me.nudInternalSensorOffset.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudInternalSensorOffset.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.nudInternalSensorOffset.Name = "nudInternalSensorOffset"
        Me.nudInternalSensorOffset.Size = New System.Drawing.Size(66, 20)
        Me.nudInternalSensorOffset.TabIndex = 107
        Me.nudInternalSensorOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInternalSensorOffset
        '
        Me.lblInternalSensorOffset.AutoSize = True
        Me.lblInternalSensorOffset.Location = New System.Drawing.Point(16, 183)
        Me.lblInternalSensorOffset.Name = "lblInternalSensorOffset"
        Me.lblInternalSensorOffset.Size = New System.Drawing.Size(109, 13)
        Me.lblInternalSensorOffset.TabIndex = 106
        Me.lblInternalSensorOffset.Text = "Offset interner Sensor"
        '
        'nudExternalSensorOffset
        '
        Me.nudExternalSensorOffset.DecimalPlaces = 1
        Me.nudExternalSensorOffset.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudExternalSensorOffset.Location = New System.Drawing.Point(149, 207)
        Me.nudExternalSensorOffset.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudExternalSensorOffset.Minimum = New Decimal(New Integer() {15, 0, 0, -2147483648})
        Me.nudExternalSensorOffset.Name = "nudExternalSensorOffset"
        Me.nudExternalSensorOffset.Size = New System.Drawing.Size(66, 20)
        Me.nudExternalSensorOffset.TabIndex = 105
        Me.nudExternalSensorOffset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblExternalSensorOffset
        '
        Me.lblExternalSensorOffset.AutoSize = True
        Me.lblExternalSensorOffset.Location = New System.Drawing.Point(16, 209)
        Me.lblExternalSensorOffset.Name = "lblExternalSensorOffset"
        Me.lblExternalSensorOffset.Size = New System.Drawing.Size(112, 13)
        Me.lblExternalSensorOffset.TabIndex = 104
        Me.lblExternalSensorOffset.Text = "Offset externer Sensor"
        '
        'cbDaylightSaving
        '
        Me.cbDaylightSaving.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDaylightSaving.FormattingEnabled = True
        Me.cbDaylightSaving.Items.AddRange(New Object() {"Aus", "MEZ"})
        Me.cbDaylightSaving.Location = New System.Drawing.Point(149, 148)
        Me.cbDaylightSaving.Name = "cbDaylightSaving"
        Me.cbDaylightSaving.Size = New System.Drawing.Size(148, 21)
        Me.cbDaylightSaving.TabIndex = 102
        '
        'lblDaylightSaving
        '
        Me.lblDaylightSaving.AutoSize = True
        Me.lblDaylightSaving.Location = New System.Drawing.Point(16, 151)
        Me.lblDaylightSaving.Name = "lblDaylightSaving"
        Me.lblDaylightSaving.Size = New System.Drawing.Size(111, 13)
        Me.lblDaylightSaving.TabIndex = 103
        Me.lblDaylightSaving.Text = "Sommerzeiteinstellung"
        '
        'lblUnitTemperature
        '
        Me.lblUnitTemperature.AutoSize = True
        Me.lblUnitTemperature.Location = New System.Drawing.Point(334, 123)
        Me.lblUnitTemperature.Name = "lblUnitTemperature"
        Me.lblUnitTemperature.Size = New System.Drawing.Size(96, 13)
        Me.lblUnitTemperature.TabIndex = 83
        Me.lblUnitTemperature.Text = "Einheit Temperatur"
        '
        'cbUnitTemperature
        '
        Me.cbUnitTemperature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbUnitTemperature.FormattingEnabled = True
        Me.cbUnitTemperature.Items.AddRange(New Object() {"°C", "°F"})
        Me.cbUnitTemperature.Location = New System.Drawing.Point(468, 120)
        Me.cbUnitTemperature.Name = "cbUnitTemperature"
        Me.cbUnitTemperature.Size = New System.Drawing.Size(65, 21)
        Me.cbUnitTemperature.TabIndex = 82
        '
        'lblUnitCode
        '
        Me.lblUnitCode.AutoSize = True
        Me.lblUnitCode.Location = New System.Drawing.Point(17, 14)
        Me.lblUnitCode.Name = "lblUnitCode"
        Me.lblUnitCode.Size = New System.Drawing.Size(86, 13)
        Me.lblUnitCode.TabIndex = 72
        Me.lblUnitCode.Text = "Gerätekodierung"
        '
        'lblFirmware
        '
        Me.lblFirmware.AutoSize = True
        Me.lblFirmware.Location = New System.Drawing.Point(334, 13)
        Me.lblFirmware.Name = "lblFirmware"
        Me.lblFirmware.Size = New System.Drawing.Size(83, 13)
        Me.lblFirmware.TabIndex = 74
        Me.lblFirmware.Text = "Firmwareversion"
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Location = New System.Drawing.Point(17, 39)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(119, 13)
        Me.lblLocation.TabIndex = 76
        Me.lblLocation.Text = "Gerätestandortkennung"
        '
        'cbFormatHour
        '
        Me.cbFormatHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormatHour.FormattingEnabled = True
        Me.cbFormatHour.Items.AddRange(New Object() {"24h(pm)", "12h(am)"})
        Me.cbFormatHour.Location = New System.Drawing.Point(149, 121)
        Me.cbFormatHour.Name = "cbFormatHour"
        Me.cbFormatHour.Size = New System.Drawing.Size(148, 21)
        Me.cbFormatHour.TabIndex = 79
        '
        'lblFormatTime
        '
        Me.lblFormatTime.AutoSize = True
        Me.lblFormatTime.Location = New System.Drawing.Point(16, 124)
        Me.lblFormatTime.Name = "lblFormatTime"
        Me.lblFormatTime.Size = New System.Drawing.Size(75, 13)
        Me.lblFormatTime.TabIndex = 81
        Me.lblFormatTime.Text = "Format Uhrzeit"
        '
        'tbUnitCode
        '
        Me.tbUnitCode.BackColor = System.Drawing.Color.White
        Me.tbUnitCode.Enabled = False
        Me.tbUnitCode.ForeColor = System.Drawing.Color.Black
        Me.tbUnitCode.Location = New System.Drawing.Point(150, 10)
        Me.tbUnitCode.Name = "tbUnitCode"
        Me.tbUnitCode.Size = New System.Drawing.Size(148, 20)
        Me.tbUnitCode.TabIndex = 73
        Me.tbUnitCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbFirmware
        '
        Me.tbFirmware.BackColor = System.Drawing.Color.White
        Me.tbFirmware.Enabled = False
        Me.tbFirmware.ForeColor = System.Drawing.Color.Black
        Me.tbFirmware.Location = New System.Drawing.Point(468, 13)
        Me.tbFirmware.Name = "tbFirmware"
        Me.tbFirmware.Size = New System.Drawing.Size(97, 20)
        Me.tbFirmware.TabIndex = 75
        Me.tbFirmware.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbFormatDate
        '
        Me.cbFormatDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormatDate.FormattingEnabled = True
        Me.cbFormatDate.Items.AddRange(New Object() {"TT.MM.JJ", "JJ/MM/TT"})
        Me.cbFormatDate.Location = New System.Drawing.Point(149, 95)
        Me.cbFormatDate.Name = "cbFormatDate"
        Me.cbFormatDate.Size = New System.Drawing.Size(148, 21)
        Me.cbFormatDate.TabIndex = 78
        '
        'lblFormatDate
        '
        Me.lblFormatDate.AutoSize = True
        Me.lblFormatDate.Location = New System.Drawing.Point(16, 97)
        Me.lblFormatDate.Name = "lblFormatDate"
        Me.lblFormatDate.Size = New System.Drawing.Size(73, 13)
        Me.lblFormatDate.TabIndex = 80
        Me.lblFormatDate.Text = "Format Datum"
        '
        'nudLocation
        '
        Me.nudLocation.Location = New System.Drawing.Point(150, 37)
        Me.nudLocation.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudLocation.Name = "nudLocation"
        Me.nudLocation.Size = New System.Drawing.Size(68, 20)
        Me.nudLocation.TabIndex = 77
        Me.nudLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlInputHeader
        '
        Me.pnlInputHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlInputHeader.Controls.Add(Me.lblInputHeader)
        Me.pnlInputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInputHeader.Location = New System.Drawing.Point(3, 398)
        Me.pnlInputHeader.Name = "pnlInputHeader"
        Me.pnlInputHeader.Size = New System.Drawing.Size(648, 29)
        Me.pnlInputHeader.TabIndex = 3
        '
        'lblInputHeader
        '
        Me.lblInputHeader.AutoSize = True
        Me.lblInputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInputHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblInputHeader.Name = "lblInputHeader"
        Me.lblInputHeader.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.lblInputHeader.Size = New System.Drawing.Size(144, 21)
        Me.lblInputHeader.TabIndex = 1
        Me.lblInputHeader.Text = "++Eingangsregister"
        '
        'pnlInput
        '
        Me.pnlInput.BackColor = System.Drawing.Color.White
        Me.pnlInput.Controls.Add(Me.cbEnergyHoldOffInput)
        Me.pnlInput.Controls.Add(Me.cbDewpointInput)
        Me.pnlInput.Controls.Add(Me.cbOccupancyInput)
        Me.pnlInput.Controls.Add(Me.lblDewpointInput)
        Me.pnlInput.Controls.Add(Me.lblOccupancyInput)
        Me.pnlInput.Controls.Add(Me.lblEnergyHoldOffInput)
        Me.pnlInput.Controls.Add(Me.lblDeviceState)
        Me.pnlInput.Controls.Add(Me.cbDeviceState)
        Me.pnlInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInput.Location = New System.Drawing.Point(3, 433)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(648, 114)
        Me.pnlInput.TabIndex = 4
        '
        'cbEnergyHoldOffInput
        '
        Me.cbEnergyHoldOffInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEnergyHoldOffInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnergyHoldOffInput.FormattingEnabled = True
        Me.cbEnergyHoldOffInput.Items.AddRange(New Object() {"Fenster geschlossen", "Fenster offen", "keine Funktion"})
        Me.cbEnergyHoldOffInput.Location = New System.Drawing.Point(481, 66)
        Me.cbEnergyHoldOffInput.Name = "cbEnergyHoldOffInput"
        Me.cbEnergyHoldOffInput.Size = New System.Drawing.Size(152, 21)
        Me.cbEnergyHoldOffInput.TabIndex = 91
        '
        'cbDewpointInput
        '
        Me.cbDewpointInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDewpointInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDewpointInput.FormattingEnabled = True
        Me.cbDewpointInput.Items.AddRange(New Object() {"Taupunkt inaktiv", "Taupunkt aktiv", "keine Funktion"})
        Me.cbDewpointInput.Location = New System.Drawing.Point(481, 39)
        Me.cbDewpointInput.Name = "cbDewpointInput"
        Me.cbDewpointInput.Size = New System.Drawing.Size(152, 21)
        Me.cbDewpointInput.TabIndex = 90
        '
        'cbOccupancyInput
        '
        Me.cbOccupancyInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbOccupancyInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOccupancyInput.FormattingEnabled = True
        Me.cbOccupancyInput.Items.AddRange(New Object() {"Raum unbelegt", "Raum belegt", "keine Funktion"})
        Me.cbOccupancyInput.Location = New System.Drawing.Point(481, 12)
        Me.cbOccupancyInput.Name = "cbOccupancyInput"
        Me.cbOccupancyInput.Size = New System.Drawing.Size(152, 21)
        Me.cbOccupancyInput.TabIndex = 89
        '
        'lblDewpointInput
        '
        Me.lblDewpointInput.AutoSize = True
        Me.lblDewpointInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDewpointInput.Location = New System.Drawing.Point(345, 42)
        Me.lblDewpointInput.Name = "lblDewpointInput"
        Me.lblDewpointInput.Size = New System.Drawing.Size(95, 13)
        Me.lblDewpointInput.TabIndex = 88
        Me.lblDewpointInput.Text = "Vorgabe Taupunkt"
        '
        'lblOccupancyInput
        '
        Me.lblOccupancyInput.AutoSize = True
        Me.lblOccupancyInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOccupancyInput.Location = New System.Drawing.Point(346, 15)
        Me.lblOccupancyInput.Name = "lblOccupancyInput"
        Me.lblOccupancyInput.Size = New System.Drawing.Size(88, 13)
        Me.lblOccupancyInput.TabIndex = 87
        Me.lblOccupancyInput.Text = "Vorgabe Präsenz"
        '
        'lblEnergyHoldOffInput
        '
        Me.lblEnergyHoldOffInput.AutoSize = True
        Me.lblEnergyHoldOffInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnergyHoldOffInput.Location = New System.Drawing.Point(346, 69)
        Me.lblEnergyHoldOffInput.Name = "lblEnergyHoldOffInput"
        Me.lblEnergyHoldOffInput.Size = New System.Drawing.Size(117, 13)
        Me.lblEnergyHoldOffInput.TabIndex = 86
        Me.lblEnergyHoldOffInput.Text = "Vorgabe Energiesperre"
        '
        'lblDeviceState
        '
        Me.lblDeviceState.AutoSize = True
        Me.lblDeviceState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeviceState.Location = New System.Drawing.Point(18, 15)
        Me.lblDeviceState.Name = "lblDeviceState"
        Me.lblDeviceState.Size = New System.Drawing.Size(78, 13)
        Me.lblDeviceState.TabIndex = 65
        Me.lblDeviceState.Text = "Gerät EIN/AUS"
        '
        'cbDeviceState
        '
        Me.cbDeviceState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDeviceState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDeviceState.FormattingEnabled = True
        Me.cbDeviceState.Items.AddRange(New Object() {"Ein", "Aus"})
        Me.cbDeviceState.Location = New System.Drawing.Point(150, 12)
        Me.cbDeviceState.Name = "cbDeviceState"
        Me.cbDeviceState.Size = New System.Drawing.Size(147, 21)
        Me.cbDeviceState.TabIndex = 64
        '
        'pnlOutputHeader
        '
        Me.pnlOutputHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlOutputHeader.Controls.Add(Me.lblOutputHeader)
        Me.pnlOutputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutputHeader.Location = New System.Drawing.Point(3, 553)
        Me.pnlOutputHeader.Name = "pnlOutputHeader"
        Me.pnlOutputHeader.Size = New System.Drawing.Size(648, 29)
        Me.pnlOutputHeader.TabIndex = 5
        '
        'lblOutputHeader
        '
        Me.lblOutputHeader.AutoSize = True
        Me.lblOutputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOutputHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblOutputHeader.Name = "lblOutputHeader"
        Me.lblOutputHeader.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.lblOutputHeader.Size = New System.Drawing.Size(151, 21)
        Me.lblOutputHeader.TabIndex = 1
        Me.lblOutputHeader.Text = "++Ausgangsregister"
        '
        'pnlOutput
        '
        Me.pnlOutput.BackColor = System.Drawing.Color.White
        Me.pnlOutput.Controls.Add(Me.lblWindowContactValue)
        Me.pnlOutput.Controls.Add(Me.lblWindowContactText)
        Me.pnlOutput.Controls.Add(Me.lblDewPointValue)
        Me.pnlOutput.Controls.Add(Me.lblOccupancyValue)
        Me.pnlOutput.Controls.Add(Me.lblDewPointText)
        Me.pnlOutput.Controls.Add(Me.lblOccupancyText)
        Me.pnlOutput.Controls.Add(Me.lblInput1Value)
        Me.pnlOutput.Controls.Add(Me.lblInput1Text)
        Me.pnlOutput.Controls.Add(Me.lblTempUnit2)
        Me.pnlOutput.Controls.Add(Me.lblTempUnit1)
        Me.pnlOutput.Controls.Add(Me.lblTemperatureExternValue)
        Me.pnlOutput.Controls.Add(Me.lblTemperatureInternValue)
        Me.pnlOutput.Controls.Add(Me.lbl230VInputValue)
        Me.pnlOutput.Controls.Add(Me.tbTemperatureExtern)
        Me.pnlOutput.Controls.Add(Me.lbl230VInputText)
        Me.pnlOutput.Controls.Add(Me.lblTemperatureExternText)
        Me.pnlOutput.Controls.Add(Me.tbTemperatureIntern)
        Me.pnlOutput.Controls.Add(Me.lblTemperatureInternText)
        Me.pnlOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutput.Location = New System.Drawing.Point(3, 588)
        Me.pnlOutput.Name = "pnlOutput"
        Me.pnlOutput.Size = New System.Drawing.Size(648, 119)
        Me.pnlOutput.TabIndex = 6
        '
        'lblWindowContactValue
        '
        Me.lblWindowContactValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblWindowContactValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWindowContactValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindowContactValue.Location = New System.Drawing.Point(535, 58)
        Me.lblWindowContactValue.MaximumSize = New System.Drawing.Size(120, 15)
        Me.lblWindowContactValue.MinimumSize = New System.Drawing.Size(50, 20)
        Me.lblWindowContactValue.Name = "lblWindowContactValue"
        Me.lblWindowContactValue.Size = New System.Drawing.Size(89, 20)
        Me.lblWindowContactValue.TabIndex = 95
        Me.lblWindowContactValue.Text = "0"
        Me.lblWindowContactValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWindowContactText
        '
        Me.lblWindowContactText.AutoSize = True
        Me.lblWindowContactText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindowContactText.Location = New System.Drawing.Point(449, 62)
        Me.lblWindowContactText.Name = "lblWindowContactText"
        Me.lblWindowContactText.Size = New System.Drawing.Size(80, 13)
        Me.lblWindowContactText.TabIndex = 94
        Me.lblWindowContactText.Text = "Fensterkontakt"
        '
        'lblDewPointValue
        '
        Me.lblDewPointValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblDewPointValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDewPointValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDewPointValue.Location = New System.Drawing.Point(535, 33)
        Me.lblDewPointValue.MaximumSize = New System.Drawing.Size(120, 15)
        Me.lblDewPointValue.MinimumSize = New System.Drawing.Size(50, 20)
        Me.lblDewPointValue.Name = "lblDewPointValue"
        Me.lblDewPointValue.Size = New System.Drawing.Size(89, 20)
        Me.lblDewPointValue.TabIndex = 93
        Me.lblDewPointValue.Text = "0"
        Me.lblDewPointValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOccupancyValue
        '
        Me.lblOccupancyValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblOccupancyValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOccupancyValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOccupancyValue.Location = New System.Drawing.Point(535, 6)
        Me.lblOccupancyValue.MaximumSize = New System.Drawing.Size(120, 15)
        Me.lblOccupancyValue.MinimumSize = New System.Drawing.Size(50, 20)
        Me.lblOccupancyValue.Name = "lblOccupancyValue"
        Me.lblOccupancyValue.Size = New System.Drawing.Size(89, 20)
        Me.lblOccupancyValue.TabIndex = 92
        Me.lblOccupancyValue.Text = "0"
        Me.lblOccupancyValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDewPointText
        '
        Me.lblDewPointText.AutoSize = True
        Me.lblDewPointText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDewPointText.Location = New System.Drawing.Point(449, 37)
        Me.lblDewPointText.Name = "lblDewPointText"
        Me.lblDewPointText.Size = New System.Drawing.Size(52, 13)
        Me.lblDewPointText.TabIndex = 91
        Me.lblDewPointText.Text = "Taupunkt"
        '
        'lblOccupancyText
        '
        Me.lblOccupancyText.AutoSize = True
        Me.lblOccupancyText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOccupancyText.Location = New System.Drawing.Point(449, 10)
        Me.lblOccupancyText.Name = "lblOccupancyText"
        Me.lblOccupancyText.Size = New System.Drawing.Size(45, 13)
        Me.lblOccupancyText.TabIndex = 90
        Me.lblOccupancyText.Text = "Präsenz"
        '
        'lblInput1Value
        '
        Me.lblInput1Value.AutoSize = True
        Me.lblInput1Value.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblInput1Value.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInput1Value.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInput1Value.Location = New System.Drawing.Point(153, 33)
        Me.lblInput1Value.MaximumSize = New System.Drawing.Size(66, 15)
        Me.lblInput1Value.MinimumSize = New System.Drawing.Size(50, 20)
        Me.lblInput1Value.Name = "lblInput1Value"
        Me.lblInput1Value.Size = New System.Drawing.Size(50, 20)
        Me.lblInput1Value.TabIndex = 86
        Me.lblInput1Value.Text = "0"
        Me.lblInput1Value.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInput1Text
        '
        Me.lblInput1Text.AutoSize = True
        Me.lblInput1Text.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInput1Text.Location = New System.Drawing.Point(18, 36)
        Me.lblInput1Text.Name = "lblInput1Text"
        Me.lblInput1Text.Size = New System.Drawing.Size(134, 13)
        Me.lblInput1Text.TabIndex = 85
        Me.lblInput1Text.Text = "Zustand Eingang Universal"
        '
        'lblTempUnit2
        '
        Me.lblTempUnit2.AutoSize = True
        Me.lblTempUnit2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempUnit2.Location = New System.Drawing.Point(413, 10)
        Me.lblTempUnit2.Name = "lblTempUnit2"
        Me.lblTempUnit2.Size = New System.Drawing.Size(19, 13)
        Me.lblTempUnit2.TabIndex = 80
        Me.lblTempUnit2.Text = "°C"
        '
        'lblTempUnit1
        '
        Me.lblTempUnit1.AutoSize = True
        Me.lblTempUnit1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempUnit1.Location = New System.Drawing.Point(209, 10)
        Me.lblTempUnit1.Name = "lblTempUnit1"
        Me.lblTempUnit1.Size = New System.Drawing.Size(19, 13)
        Me.lblTempUnit1.TabIndex = 79
        Me.lblTempUnit1.Text = "°C"
        '
        'lblTemperatureExternValue
        '
        Me.lblTemperatureExternValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTemperatureExternValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTemperatureExternValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperatureExternValue.Location = New System.Drawing.Point(358, 8)
        Me.lblTemperatureExternValue.MaximumSize = New System.Drawing.Size(66, 15)
        Me.lblTemperatureExternValue.MinimumSize = New System.Drawing.Size(40, 18)
        Me.lblTemperatureExternValue.Name = "lblTemperatureExternValue"
        Me.lblTemperatureExternValue.Size = New System.Drawing.Size(50, 18)
        Me.lblTemperatureExternValue.TabIndex = 78
        Me.lblTemperatureExternValue.Text = "0"
        Me.lblTemperatureExternValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTemperatureInternValue
        '
        Me.lblTemperatureInternValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTemperatureInternValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTemperatureInternValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperatureInternValue.Location = New System.Drawing.Point(153, 8)
        Me.lblTemperatureInternValue.MaximumSize = New System.Drawing.Size(66, 15)
        Me.lblTemperatureInternValue.MinimumSize = New System.Drawing.Size(40, 18)
        Me.lblTemperatureInternValue.Name = "lblTemperatureInternValue"
        Me.lblTemperatureInternValue.Size = New System.Drawing.Size(50, 18)
        Me.lblTemperatureInternValue.TabIndex = 77
        Me.lblTemperatureInternValue.Text = "0"
        Me.lblTemperatureInternValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl230VInputValue
        '
        Me.lbl230VInputValue.AutoSize = True
        Me.lbl230VInputValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl230VInputValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl230VInputValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl230VInputValue.Location = New System.Drawing.Point(358, 33)
        Me.lbl230VInputValue.MaximumSize = New System.Drawing.Size(66, 15)
        Me.lbl230VInputValue.MinimumSize = New System.Drawing.Size(50, 20)
        Me.lbl230VInputValue.Name = "lbl230VInputValue"
        Me.lbl230VInputValue.Size = New System.Drawing.Size(50, 20)
        Me.lbl230VInputValue.TabIndex = 85
        Me.lbl230VInputValue.Text = "0"
        Me.lbl230VInputValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbTemperatureExtern
        '
        Me.tbTemperatureExtern.BackColor = System.Drawing.Color.White
        Me.tbTemperatureExtern.Enabled = False
        Me.tbTemperatureExtern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTemperatureExtern.ForeColor = System.Drawing.Color.Black
        Me.tbTemperatureExtern.Location = New System.Drawing.Point(338, 10)
        Me.tbTemperatureExtern.Name = "tbTemperatureExtern"
        Me.tbTemperatureExtern.ReadOnly = True
        Me.tbTemperatureExtern.Size = New System.Drawing.Size(10, 21)
        Me.tbTemperatureExtern.TabIndex = 14
        Me.tbTemperatureExtern.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTemperatureExtern.Visible = False
        '
        'lbl230VInputText
        '
        Me.lbl230VInputText.AutoSize = True
        Me.lbl230VInputText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl230VInputText.Location = New System.Drawing.Point(238, 36)
        Me.lbl230VInputText.Name = "lbl230VInputText"
        Me.lbl230VInputText.Size = New System.Drawing.Size(114, 13)
        Me.lbl230VInputText.TabIndex = 83
        Me.lbl230VInputText.Text = "Zustand Eingang 230V"
        '
        'lblTemperatureExternText
        '
        Me.lblTemperatureExternText.AutoSize = True
        Me.lblTemperatureExternText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperatureExternText.Location = New System.Drawing.Point(242, 11)
        Me.lblTemperatureExternText.Name = "lblTemperatureExternText"
        Me.lblTemperatureExternText.Size = New System.Drawing.Size(98, 13)
        Me.lblTemperatureExternText.TabIndex = 13
        Me.lblTemperatureExternText.Text = "Temperatur Extern"
        '
        'tbTemperatureIntern
        '
        Me.tbTemperatureIntern.BackColor = System.Drawing.Color.White
        Me.tbTemperatureIntern.Enabled = False
        Me.tbTemperatureIntern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTemperatureIntern.ForeColor = System.Drawing.Color.Black
        Me.tbTemperatureIntern.Location = New System.Drawing.Point(116, 11)
        Me.tbTemperatureIntern.Name = "tbTemperatureIntern"
        Me.tbTemperatureIntern.ReadOnly = True
        Me.tbTemperatureIntern.Size = New System.Drawing.Size(10, 21)
        Me.tbTemperatureIntern.TabIndex = 12
        Me.tbTemperatureIntern.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTemperatureIntern.Visible = False
        '
        'lblTemperatureInternText
        '
        Me.lblTemperatureInternText.AutoSize = True
        Me.lblTemperatureInternText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperatureInternText.Location = New System.Drawing.Point(17, 13)
        Me.lblTemperatureInternText.Name = "lblTemperatureInternText"
        Me.lblTemperatureInternText.Size = New System.Drawing.Size(96, 13)
        Me.lblTemperatureInternText.TabIndex = 11
        Me.lblTemperatureInternText.Text = "Temperatur Intern"
        '
        'uctlCommon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlp)
        Me.Name = "uctlCommon"
        Me.Size = New System.Drawing.Size(654, 710)
        Me.tlp.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.pnlConfigurationHeader.ResumeLayout(False)
        Me.pnlConfigurationHeader.PerformLayout()
        Me.pnlConfiguration.ResumeLayout(False)
        Me.pnlConfiguration.PerformLayout()
        CType(Me.nudInternalSensorOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudExternalSensorOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInputHeader.ResumeLayout(False)
        Me.pnlInputHeader.PerformLayout()
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        Me.pnlOutputHeader.ResumeLayout(False)
        Me.pnlOutputHeader.PerformLayout()
        Me.pnlOutput.ResumeLayout(False)
        Me.pnlOutput.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlp As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlConfigurationHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlConfiguration As System.Windows.Forms.Panel
    Friend WithEvents pnlInputHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents pnlOutputHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlOutput As System.Windows.Forms.Panel
    Friend WithEvents lblHeaderCom As System.Windows.Forms.Label
    Friend WithEvents lblConfigurationHeader As System.Windows.Forms.Label
    Friend WithEvents lblInputHeader As System.Windows.Forms.Label
    Friend WithEvents lblOutputHeader As System.Windows.Forms.Label
    Friend WithEvents tbTemperatureIntern As System.Windows.Forms.TextBox
    Friend WithEvents lblTemperatureInternValue As System.Windows.Forms.Label
    Friend WithEvents lblTempUnit1 As System.Windows.Forms.Label
    Friend WithEvents lblTempUnit2 As System.Windows.Forms.Label
    Friend WithEvents lblTemperatureExternValue As System.Windows.Forms.Label
    Friend WithEvents tbTemperatureExtern As System.Windows.Forms.TextBox
    Friend WithEvents lblTemperatureExternText As System.Windows.Forms.Label
    Friend WithEvents cbDaylightSaving As System.Windows.Forms.ComboBox
    Friend WithEvents lblDaylightSaving As System.Windows.Forms.Label
    Friend WithEvents lblUnitTemperature As System.Windows.Forms.Label
    Friend WithEvents cbUnitTemperature As System.Windows.Forms.ComboBox
    Friend WithEvents lblUnitCode As System.Windows.Forms.Label
    Friend WithEvents lblFirmware As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents cbFormatHour As System.Windows.Forms.ComboBox
    Friend WithEvents lblFormatTime As System.Windows.Forms.Label
    Friend WithEvents tbUnitCode As System.Windows.Forms.TextBox
    Friend WithEvents tbFirmware As System.Windows.Forms.TextBox
    Friend WithEvents cbFormatDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblFormatDate As System.Windows.Forms.Label
    Friend WithEvents nudLocation As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDeviceState As System.Windows.Forms.Label
    Friend WithEvents cbDeviceState As System.Windows.Forms.ComboBox
    Friend WithEvents cbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents nudInternalSensorOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblInternalSensorOffset As System.Windows.Forms.Label
    Friend WithEvents nudExternalSensorOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblExternalSensorOffset As System.Windows.Forms.Label
    Friend WithEvents lblTemperatureInternText As System.Windows.Forms.Label
    Friend WithEvents cbMaxCoolLoad As System.Windows.Forms.ComboBox
    Friend WithEvents lblMaxCoolLoad As System.Windows.Forms.Label
    Friend WithEvents cbMaxHeatLoad As System.Windows.Forms.ComboBox
    Friend WithEvents lblMaxHeatLoad As System.Windows.Forms.Label
    Friend WithEvents cbInput2Potfree As System.Windows.Forms.ComboBox
    Friend WithEvents lblInput2Potfree As System.Windows.Forms.Label
    Friend WithEvents cb230VInput As System.Windows.Forms.ComboBox
    Friend WithEvents lbl230VInput As System.Windows.Forms.Label
    Friend WithEvents cbUniversalInput As System.Windows.Forms.ComboBox
    Friend WithEvents lblUniversalInput As System.Windows.Forms.Label
    Friend WithEvents lbl230VInputValue As System.Windows.Forms.Label
    Friend WithEvents lbl230VInputText As System.Windows.Forms.Label
    Friend WithEvents cbEnergyHoldOffInput As System.Windows.Forms.ComboBox
    Friend WithEvents cbDewpointInput As System.Windows.Forms.ComboBox
    Friend WithEvents cbOccupancyInput As System.Windows.Forms.ComboBox
    Friend WithEvents lblDewpointInput As System.Windows.Forms.Label
    Friend WithEvents lblOccupancyInput As System.Windows.Forms.Label
    Friend WithEvents lblEnergyHoldOffInput As System.Windows.Forms.Label
    Friend WithEvents lblInput1Value As System.Windows.Forms.Label
    Friend WithEvents lblInput1Text As System.Windows.Forms.Label
    Friend WithEvents lblWindowContactValue As System.Windows.Forms.Label
    Friend WithEvents lblWindowContactText As System.Windows.Forms.Label
    Friend WithEvents lblDewPointValue As System.Windows.Forms.Label
    Friend WithEvents lblOccupancyValue As System.Windows.Forms.Label
    Friend WithEvents lblDewPointText As System.Windows.Forms.Label
    Friend WithEvents lblOccupancyText As System.Windows.Forms.Label
    Friend WithEvents cbValuesAfterReset As System.Windows.Forms.ComboBox
    Friend WithEvents lblValuesAfterReset As System.Windows.Forms.Label
    Friend WithEvents cbDeviceStateAfterReset As System.Windows.Forms.ComboBox
    Friend WithEvents lblDeviceStateAfterReset As System.Windows.Forms.Label
    Friend WithEvents cbOccupEcoContext As System.Windows.Forms.ComboBox
    Friend WithEvents lblOccupEcoContext As System.Windows.Forms.Label

End Class
