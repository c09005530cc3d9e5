<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctlController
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
        Me.lblHeaderCtr = New System.Windows.Forms.Label()
        Me.pnlConfigurationHeader = New System.Windows.Forms.Panel()
        Me.lblConfigurationHeader = New System.Windows.Forms.Label()
        Me.pnlInputHeader = New System.Windows.Forms.Panel()
        Me.lblInputHeader = New System.Windows.Forms.Label()
        Me.pnlOutputHeader = New System.Windows.Forms.Panel()
        Me.lblOutputHeader = New System.Windows.Forms.Label()
        Me.pnlConfiguration = New System.Windows.Forms.Panel()
        Me.pnlInput = New System.Windows.Forms.Panel()
        Me.pnlOutput = New System.Windows.Forms.Panel()
        Me.lbl6WvType = New System.Windows.Forms.Label()
        Me.cb6WvType = New System.Windows.Forms.ComboBox()
        Me.lblControllerDeadBand = New System.Windows.Forms.Label()
        Me.nudControllerDeadBand = New System.Windows.Forms.NumericUpDown()
        Me.lblControllerDeadBandEco = New System.Windows.Forms.Label()
        Me.nudControllerDeadBandEco = New System.Windows.Forms.NumericUpDown()
        Me.lblSetpointStandby = New System.Windows.Forms.Label()
        Me.nudSetpointStandby = New System.Windows.Forms.NumericUpDown()
        Me.lblFrostProtection = New System.Windows.Forms.Label()
        Me.nudFrostProtection = New System.Windows.Forms.NumericUpDown()
        Me.lblHeatProtection = New System.Windows.Forms.Label()
        Me.nudHeatProtection = New System.Windows.Forms.NumericUpDown()
        Me.lblControllerHysteresis = New System.Windows.Forms.Label()
        Me.nudControllerHysteresis = New System.Windows.Forms.NumericUpDown()
        Me.lblControllerModeAfterReset = New System.Windows.Forms.Label()
        Me.cbControllerModeAfterReset = New System.Windows.Forms.ComboBox()
        Me.lblValveProtection = New System.Windows.Forms.Label()
        Me.cbValveProtection = New System.Windows.Forms.ComboBox()
        Me.lblPwmCycleTime = New System.Windows.Forms.Label()
        Me.nudPwmCycleTime = New System.Windows.Forms.NumericUpDown()
        Me.lblActuatingValueBehaviour = New System.Windows.Forms.Label()
        Me.cbActuatingValueBehaviour = New System.Windows.Forms.ComboBox()
        Me.lblHeatControllerFunctionality = New System.Windows.Forms.Label()
        Me.cbHeatControllerFunctionality = New System.Windows.Forms.ComboBox()
        Me.lblProportionalBandHeat = New System.Windows.Forms.Label()
        Me.nudProportionalBandHeat = New System.Windows.Forms.NumericUpDown()
        Me.lblResetTimeHeat = New System.Windows.Forms.Label()
        Me.nudResetTimeHeat = New System.Windows.Forms.NumericUpDown()
        Me.lblMinActuatingValueHeat = New System.Windows.Forms.Label()
        Me.nudMinActuatingValueHeat = New System.Windows.Forms.NumericUpDown()
        Me.lblMaxActuatingValueHeat = New System.Windows.Forms.Label()
        Me.nudMaxActuatingValueHeat = New System.Windows.Forms.NumericUpDown()
        Me.lblHeatRelayDirection = New System.Windows.Forms.Label()
        Me.cbHeatRelayDirection = New System.Windows.Forms.ComboBox()
        Me.lblCoolControllerFunctionality = New System.Windows.Forms.Label()
        Me.cbCoolControllerFunctionality = New System.Windows.Forms.ComboBox()
        Me.lblProportionalBandCool = New System.Windows.Forms.Label()
        Me.nudProportionalBandCool = New System.Windows.Forms.NumericUpDown()
        Me.lblResetTimeCool = New System.Windows.Forms.Label()
        Me.nudResetTimeCool = New System.Windows.Forms.NumericUpDown()
        Me.lblMinActuatingValueCool = New System.Windows.Forms.Label()
        Me.nudMinActuatingValueCool = New System.Windows.Forms.NumericUpDown()
        Me.lblMaxActuatingValueCool = New System.Windows.Forms.Label()
        Me.nudMaxActuatingValueCool = New System.Windows.Forms.NumericUpDown()
        Me.lblCoolRelayDirection = New System.Windows.Forms.Label()
        Me.cbCoolRelayDirection = New System.Windows.Forms.ComboBox()
        Me.lblChangeOverInput = New System.Windows.Forms.Label()
        Me.cbChangeOverInput = New System.Windows.Forms.ComboBox()
        Me.lblControllerModeInput = New System.Windows.Forms.Label()
        Me.cbControllerModeInput = New System.Windows.Forms.ComboBox()
        Me.lblDefaultHeatOutput = New System.Windows.Forms.Label()
        Me.nudDefaultHeatOutput = New System.Windows.Forms.NumericUpDown()
        Me.lblDefaultCoolOutput = New System.Windows.Forms.Label()
        Me.nudDefaultCoolOutput = New System.Windows.Forms.NumericUpDown()
        Me.lblSetpointHeatText = New System.Windows.Forms.Label()
        Me.lblSetpointHeatValue = New System.Windows.Forms.Label()
        Me.lblSetpointCoolText = New System.Windows.Forms.Label()
        Me.lblSetpointCoolValue = New System.Windows.Forms.Label()
        Me.lblActualValueInternText = New System.Windows.Forms.Label()
        Me.lblActualValueIntern = New System.Windows.Forms.Label()
        Me.lblActualValueExternText = New System.Windows.Forms.Label()
        Me.lblActualValueExtern = New System.Windows.Forms.Label()
        Me.lblControllerModeText = New System.Windows.Forms.Label()
        Me.lblControllerModeValue = New System.Windows.Forms.Label()
        Me.lblControllerHeatText = New System.Windows.Forms.Label()
        Me.lblControllerHeatValue = New System.Windows.Forms.Label()
        Me.lblControllerCoolText = New System.Windows.Forms.Label()
        Me.lblControllerCoolValue = New System.Windows.Forms.Label()
        Me.lbl6WvOutputText = New System.Windows.Forms.Label()
        Me.lbl6WvOutputValue = New System.Windows.Forms.Label()
        Me.lblActuatingValueText = New System.Windows.Forms.Label()
        Me.lblActuatingValue = New System.Windows.Forms.Label()
        Me.tlp.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlConfigurationHeader.SuspendLayout()
        Me.pnlInputHeader.SuspendLayout()
        Me.pnlOutputHeader.SuspendLayout()
        Me.pnlConfiguration.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.pnlOutput.SuspendLayout()
        CType(Me.nudControllerDeadBand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudControllerDeadBandEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSetpointStandby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFrostProtection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHeatProtection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudControllerHysteresis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPwmCycleTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProportionalBandHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudResetTimeHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinActuatingValueHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMaxActuatingValueHeat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProportionalBandCool, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudResetTimeCool, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinActuatingValueCool, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMaxActuatingValueCool, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDefaultHeatOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDefaultCoolOutput, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 345.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlp.Size = New System.Drawing.Size(654, 710)
        Me.tlp.TabIndex = 0
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlHeader.Controls.Add(Me.lblHeaderCtr)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.TabIndex = 1
        '
        'lblHeaderCtr
        '
        Me.lblHeaderCtr.AutoSize = True
        Me.lblHeaderCtr.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderCtr.Location = New System.Drawing.Point(3, 10)
        Me.lblHeaderCtr.Padding = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.lblHeaderCtr.Name = "lblHeaderCtr"
        Me.lblHeaderCtr.TabIndex = 0
        Me.lblHeaderCtr.Text = "+Regler"
        '
        'pnlConfigurationHeader
        '
        Me.pnlConfigurationHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlConfigurationHeader.Controls.Add(Me.lblConfigurationHeader)
        Me.pnlConfigurationHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfigurationHeader.Name = "pnlConfigurationHeader"
        Me.pnlConfigurationHeader.TabIndex = 2
        '
        'lblConfigurationHeader
        '
        Me.lblConfigurationHeader.AutoSize = True
        Me.lblConfigurationHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfigurationHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConfigurationHeader.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.lblConfigurationHeader.Name = "lblConfigurationHeader"
        Me.lblConfigurationHeader.TabIndex = 0
        Me.lblConfigurationHeader.Text = "++Konfigurationsregister"
        '
        'pnlInputHeader
        '
        Me.pnlInputHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlInputHeader.Controls.Add(Me.lblInputHeader)
        Me.pnlInputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInputHeader.Name = "pnlInputHeader"
        Me.pnlInputHeader.TabIndex = 3
        '
        'lblInputHeader
        '
        Me.lblInputHeader.AutoSize = True
        Me.lblInputHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInputHeader.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.lblInputHeader.Name = "lblInputHeader"
        Me.lblInputHeader.TabIndex = 0
        Me.lblInputHeader.Text = "++Eingangsregister"
        '
        'pnlOutputHeader
        '
        Me.pnlOutputHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlOutputHeader.Controls.Add(Me.lblOutputHeader)
        Me.pnlOutputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutputHeader.Name = "pnlOutputHeader"
        Me.pnlOutputHeader.TabIndex = 4
        '
        'lblOutputHeader
        '
        Me.lblOutputHeader.AutoSize = True
        Me.lblOutputHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOutputHeader.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.lblOutputHeader.Name = "lblOutputHeader"
        Me.lblOutputHeader.TabIndex = 0
        Me.lblOutputHeader.Text = "++Ausgangsregister"
        '
        'pnlConfiguration
        '
        Me.pnlConfiguration.Controls.Add(Me.lbl6WvType)
        Me.pnlConfiguration.Controls.Add(Me.cb6WvType)
        Me.pnlConfiguration.Controls.Add(Me.lblControllerDeadBand)
        Me.pnlConfiguration.Controls.Add(Me.nudControllerDeadBand)
        Me.pnlConfiguration.Controls.Add(Me.lblControllerDeadBandEco)
        Me.pnlConfiguration.Controls.Add(Me.nudControllerDeadBandEco)
        Me.pnlConfiguration.Controls.Add(Me.lblSetpointStandby)
        Me.pnlConfiguration.Controls.Add(Me.nudSetpointStandby)
        Me.pnlConfiguration.Controls.Add(Me.lblFrostProtection)
        Me.pnlConfiguration.Controls.Add(Me.nudFrostProtection)
        Me.pnlConfiguration.Controls.Add(Me.lblHeatProtection)
        Me.pnlConfiguration.Controls.Add(Me.nudHeatProtection)
        Me.pnlConfiguration.Controls.Add(Me.lblControllerHysteresis)
        Me.pnlConfiguration.Controls.Add(Me.nudControllerHysteresis)
        Me.pnlConfiguration.Controls.Add(Me.lblControllerModeAfterReset)
        Me.pnlConfiguration.Controls.Add(Me.cbControllerModeAfterReset)
        Me.pnlConfiguration.Controls.Add(Me.lblValveProtection)
        Me.pnlConfiguration.Controls.Add(Me.cbValveProtection)
        Me.pnlConfiguration.Controls.Add(Me.lblPwmCycleTime)
        Me.pnlConfiguration.Controls.Add(Me.nudPwmCycleTime)
        Me.pnlConfiguration.Controls.Add(Me.lblActuatingValueBehaviour)
        Me.pnlConfiguration.Controls.Add(Me.cbActuatingValueBehaviour)
        Me.pnlConfiguration.Controls.Add(Me.lblHeatControllerFunctionality)
        Me.pnlConfiguration.Controls.Add(Me.cbHeatControllerFunctionality)
        Me.pnlConfiguration.Controls.Add(Me.lblProportionalBandHeat)
        Me.pnlConfiguration.Controls.Add(Me.nudProportionalBandHeat)
        Me.pnlConfiguration.Controls.Add(Me.lblResetTimeHeat)
        Me.pnlConfiguration.Controls.Add(Me.nudResetTimeHeat)
        Me.pnlConfiguration.Controls.Add(Me.lblMinActuatingValueHeat)
        Me.pnlConfiguration.Controls.Add(Me.nudMinActuatingValueHeat)
        Me.pnlConfiguration.Controls.Add(Me.lblMaxActuatingValueHeat)
        Me.pnlConfiguration.Controls.Add(Me.nudMaxActuatingValueHeat)
        Me.pnlConfiguration.Controls.Add(Me.lblHeatRelayDirection)
        Me.pnlConfiguration.Controls.Add(Me.cbHeatRelayDirection)
        Me.pnlConfiguration.Controls.Add(Me.lblCoolControllerFunctionality)
        Me.pnlConfiguration.Controls.Add(Me.cbCoolControllerFunctionality)
        Me.pnlConfiguration.Controls.Add(Me.lblProportionalBandCool)
        Me.pnlConfiguration.Controls.Add(Me.nudProportionalBandCool)
        Me.pnlConfiguration.Controls.Add(Me.lblResetTimeCool)
        Me.pnlConfiguration.Controls.Add(Me.nudResetTimeCool)
        Me.pnlConfiguration.Controls.Add(Me.lblMinActuatingValueCool)
        Me.pnlConfiguration.Controls.Add(Me.nudMinActuatingValueCool)
        Me.pnlConfiguration.Controls.Add(Me.lblMaxActuatingValueCool)
        Me.pnlConfiguration.Controls.Add(Me.nudMaxActuatingValueCool)
        Me.pnlConfiguration.Controls.Add(Me.lblCoolRelayDirection)
        Me.pnlConfiguration.Controls.Add(Me.cbCoolRelayDirection)
        Me.pnlConfiguration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfiguration.Name = "pnlConfiguration"
        Me.pnlConfiguration.TabIndex = 5
        '
        'pnlInput
        '
        Me.pnlInput.Controls.Add(Me.lblChangeOverInput)
        Me.pnlInput.Controls.Add(Me.cbChangeOverInput)
        Me.pnlInput.Controls.Add(Me.lblControllerModeInput)
        Me.pnlInput.Controls.Add(Me.cbControllerModeInput)
        Me.pnlInput.Controls.Add(Me.lblDefaultHeatOutput)
        Me.pnlInput.Controls.Add(Me.nudDefaultHeatOutput)
        Me.pnlInput.Controls.Add(Me.lblDefaultCoolOutput)
        Me.pnlInput.Controls.Add(Me.nudDefaultCoolOutput)
        Me.pnlInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.TabIndex = 6
        '
        'pnlOutput
        '
        Me.pnlOutput.Controls.Add(Me.lblSetpointHeatText)
        Me.pnlOutput.Controls.Add(Me.lblSetpointHeatValue)
        Me.pnlOutput.Controls.Add(Me.lblSetpointCoolText)
        Me.pnlOutput.Controls.Add(Me.lblSetpointCoolValue)
        Me.pnlOutput.Controls.Add(Me.lblActualValueInternText)
        Me.pnlOutput.Controls.Add(Me.lblActualValueIntern)
        Me.pnlOutput.Controls.Add(Me.lblActualValueExternText)
        Me.pnlOutput.Controls.Add(Me.lblActualValueExtern)
        Me.pnlOutput.Controls.Add(Me.lblControllerModeText)
        Me.pnlOutput.Controls.Add(Me.lblControllerModeValue)
        Me.pnlOutput.Controls.Add(Me.lblControllerHeatText)
        Me.pnlOutput.Controls.Add(Me.lblControllerHeatValue)
        Me.pnlOutput.Controls.Add(Me.lblControllerCoolText)
        Me.pnlOutput.Controls.Add(Me.lblControllerCoolValue)
        Me.pnlOutput.Controls.Add(Me.lbl6WvOutputText)
        Me.pnlOutput.Controls.Add(Me.lbl6WvOutputValue)
        Me.pnlOutput.Controls.Add(Me.lblActuatingValueText)
        Me.pnlOutput.Controls.Add(Me.lblActuatingValue)
        Me.pnlOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutput.Name = "pnlOutput"
        Me.pnlOutput.TabIndex = 7
        '
        'lbl6WvType
        '
        Me.lbl6WvType.AutoSize = True
        Me.lbl6WvType.Location = New System.Drawing.Point(10, 11)
        Me.lbl6WvType.Name = "lbl6WvType"
        Me.lbl6WvType.TabIndex = 1
        Me.lbl6WvType.Text = "Typ 6-Wege-Ventil"
        '
        'cb6WvType
        '
        Me.cb6WvType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb6WvType.FormattingEnabled = True
        Me.cb6WvType.Items.AddRange(New Object() {"Kein 6-Wege-Ventil", "6-Wege-Ventil normal", "6-Wege-Ventil invers"})
        Me.cb6WvType.Location = New System.Drawing.Point(205, 8)
        Me.cb6WvType.Name = "cb6WvType"
        Me.cb6WvType.Size = New System.Drawing.Size(120, 21)
        Me.cb6WvType.TabIndex = 2
        '
        'lblControllerDeadBand
        '
        Me.lblControllerDeadBand.AutoSize = True
        Me.lblControllerDeadBand.Location = New System.Drawing.Point(10, 37)
        Me.lblControllerDeadBand.Name = "lblControllerDeadBand"
        Me.lblControllerDeadBand.TabIndex = 3
        Me.lblControllerDeadBand.Text = "Totzone"
        '
        'nudControllerDeadBand
        '
        Me.nudControllerDeadBand.DecimalPlaces = 1
        Me.nudControllerDeadBand.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudControllerDeadBand.Location = New System.Drawing.Point(205, 34)
        Me.nudControllerDeadBand.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudControllerDeadBand.Name = "nudControllerDeadBand"
        Me.nudControllerDeadBand.Size = New System.Drawing.Size(65, 20)
        Me.nudControllerDeadBand.TabIndex = 4
        Me.nudControllerDeadBand.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblControllerDeadBandEco
        '
        Me.lblControllerDeadBandEco.AutoSize = True
        Me.lblControllerDeadBandEco.Location = New System.Drawing.Point(10, 63)
        Me.lblControllerDeadBandEco.Name = "lblControllerDeadBandEco"
        Me.lblControllerDeadBandEco.TabIndex = 5
        Me.lblControllerDeadBandEco.Text = "Totzone ECO"
        '
        'nudControllerDeadBandEco
        '
        Me.nudControllerDeadBandEco.DecimalPlaces = 1
        Me.nudControllerDeadBandEco.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudControllerDeadBandEco.Location = New System.Drawing.Point(205, 60)
        Me.nudControllerDeadBandEco.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudControllerDeadBandEco.Name = "nudControllerDeadBandEco"
        Me.nudControllerDeadBandEco.Size = New System.Drawing.Size(65, 20)
        Me.nudControllerDeadBandEco.TabIndex = 6
        Me.nudControllerDeadBandEco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSetpointStandby
        '
        Me.lblSetpointStandby.AutoSize = True
        Me.lblSetpointStandby.Location = New System.Drawing.Point(10, 89)
        Me.lblSetpointStandby.Name = "lblSetpointStandby"
        Me.lblSetpointStandby.TabIndex = 7
        Me.lblSetpointStandby.Text = "Sollwertverschiebung Standby"
        '
        'nudSetpointStandby
        '
        Me.nudSetpointStandby.DecimalPlaces = 1
        Me.nudSetpointStandby.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudSetpointStandby.Location = New System.Drawing.Point(205, 86)
        Me.nudSetpointStandby.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudSetpointStandby.Name = "nudSetpointStandby"
        Me.nudSetpointStandby.Size = New System.Drawing.Size(65, 20)
        Me.nudSetpointStandby.TabIndex = 8
        Me.nudSetpointStandby.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFrostProtection
        '
        Me.lblFrostProtection.AutoSize = True
        Me.lblFrostProtection.Location = New System.Drawing.Point(10, 115)
        Me.lblFrostProtection.Name = "lblFrostProtection"
        Me.lblFrostProtection.TabIndex = 9
        Me.lblFrostProtection.Text = "Frostschutz"
        '
        'nudFrostProtection
        '
        Me.nudFrostProtection.DecimalPlaces = 1
        Me.nudFrostProtection.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFrostProtection.Location = New System.Drawing.Point(205, 112)
        Me.nudFrostProtection.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudFrostProtection.Name = "nudFrostProtection"
        Me.nudFrostProtection.Size = New System.Drawing.Size(65, 20)
        Me.nudFrostProtection.TabIndex = 10
        Me.nudFrostProtection.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHeatProtection
        '
        Me.lblHeatProtection.AutoSize = True
        Me.lblHeatProtection.Location = New System.Drawing.Point(10, 141)
        Me.lblHeatProtection.Name = "lblHeatProtection"
        Me.lblHeatProtection.TabIndex = 11
        Me.lblHeatProtection.Text = "Hitzeschutz"
        '
        'nudHeatProtection
        '
        Me.nudHeatProtection.DecimalPlaces = 1
        Me.nudHeatProtection.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudHeatProtection.Location = New System.Drawing.Point(205, 138)
        Me.nudHeatProtection.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudHeatProtection.Name = "nudHeatProtection"
        Me.nudHeatProtection.Size = New System.Drawing.Size(65, 20)
        Me.nudHeatProtection.TabIndex = 12
        Me.nudHeatProtection.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblControllerHysteresis
        '
        Me.lblControllerHysteresis.AutoSize = True
        Me.lblControllerHysteresis.Location = New System.Drawing.Point(10, 167)
        Me.lblControllerHysteresis.Name = "lblControllerHysteresis"
        Me.lblControllerHysteresis.TabIndex = 13
        Me.lblControllerHysteresis.Text = "Hysterese"
        '
        'nudControllerHysteresis
        '
        Me.nudControllerHysteresis.DecimalPlaces = 1
        Me.nudControllerHysteresis.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudControllerHysteresis.Location = New System.Drawing.Point(205, 164)
        Me.nudControllerHysteresis.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudControllerHysteresis.Name = "nudControllerHysteresis"
        Me.nudControllerHysteresis.Size = New System.Drawing.Size(65, 20)
        Me.nudControllerHysteresis.TabIndex = 14
        Me.nudControllerHysteresis.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblControllerModeAfterReset
        '
        Me.lblControllerModeAfterReset.AutoSize = True
        Me.lblControllerModeAfterReset.Location = New System.Drawing.Point(10, 193)
        Me.lblControllerModeAfterReset.Name = "lblControllerModeAfterReset"
        Me.lblControllerModeAfterReset.TabIndex = 15
        Me.lblControllerModeAfterReset.Text = "Betriebsart nach Reset"
        '
        'cbControllerModeAfterReset
        '
        Me.cbControllerModeAfterReset.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbControllerModeAfterReset.FormattingEnabled = True
        Me.cbControllerModeAfterReset.Items.AddRange(New Object() {"Heizen", "Kühlen", "Heizen und Kühlen"})
        Me.cbControllerModeAfterReset.Location = New System.Drawing.Point(205, 190)
        Me.cbControllerModeAfterReset.Name = "cbControllerModeAfterReset"
        Me.cbControllerModeAfterReset.Size = New System.Drawing.Size(120, 21)
        Me.cbControllerModeAfterReset.TabIndex = 16
        '
        'lblValveProtection
        '
        Me.lblValveProtection.AutoSize = True
        Me.lblValveProtection.Location = New System.Drawing.Point(10, 219)
        Me.lblValveProtection.Name = "lblValveProtection"
        Me.lblValveProtection.TabIndex = 17
        Me.lblValveProtection.Text = "Ventilschutz"
        '
        'cbValveProtection
        '
        Me.cbValveProtection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbValveProtection.FormattingEnabled = True
        Me.cbValveProtection.Items.AddRange(New Object() {"Aus", "Ein"})
        Me.cbValveProtection.Location = New System.Drawing.Point(205, 216)
        Me.cbValveProtection.Name = "cbValveProtection"
        Me.cbValveProtection.Size = New System.Drawing.Size(120, 21)
        Me.cbValveProtection.TabIndex = 18
        '
        'lblPwmCycleTime
        '
        Me.lblPwmCycleTime.AutoSize = True
        Me.lblPwmCycleTime.Location = New System.Drawing.Point(10, 245)
        Me.lblPwmCycleTime.Name = "lblPwmCycleTime"
        Me.lblPwmCycleTime.TabIndex = 19
        Me.lblPwmCycleTime.Text = "PWM-Zykluszeit"
        '
        'nudPwmCycleTime
        '
        Me.nudPwmCycleTime.Location = New System.Drawing.Point(205, 242)
        Me.nudPwmCycleTime.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudPwmCycleTime.Name = "nudPwmCycleTime"
        Me.nudPwmCycleTime.Size = New System.Drawing.Size(65, 20)
        Me.nudPwmCycleTime.TabIndex = 20
        Me.nudPwmCycleTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblActuatingValueBehaviour
        '
        Me.lblActuatingValueBehaviour.AutoSize = True
        Me.lblActuatingValueBehaviour.Location = New System.Drawing.Point(10, 271)
        Me.lblActuatingValueBehaviour.Name = "lblActuatingValueBehaviour"
        Me.lblActuatingValueBehaviour.TabIndex = 21
        Me.lblActuatingValueBehaviour.Text = "Verhalten unter Min. Stellgröße"
        '
        'cbActuatingValueBehaviour
        '
        Me.cbActuatingValueBehaviour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbActuatingValueBehaviour.FormattingEnabled = True
        Me.cbActuatingValueBehaviour.Items.AddRange(New Object() {"Ausgang auf 0 %", "Minimum halten"})
        Me.cbActuatingValueBehaviour.Location = New System.Drawing.Point(205, 268)
        Me.cbActuatingValueBehaviour.Name = "cbActuatingValueBehaviour"
        Me.cbActuatingValueBehaviour.Size = New System.Drawing.Size(120, 21)
        Me.cbActuatingValueBehaviour.TabIndex = 22
        '
        'lblHeatControllerFunctionality
        '
        Me.lblHeatControllerFunctionality.AutoSize = True
        Me.lblHeatControllerFunctionality.Location = New System.Drawing.Point(335, 11)
        Me.lblHeatControllerFunctionality.Name = "lblHeatControllerFunctionality"
        Me.lblHeatControllerFunctionality.TabIndex = 23
        Me.lblHeatControllerFunctionality.Text = "Reglerart Heizen"
        '
        'cbHeatControllerFunctionality
        '
        Me.cbHeatControllerFunctionality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHeatControllerFunctionality.FormattingEnabled = True
        Me.cbHeatControllerFunctionality.Items.AddRange(New Object() {"2-Punkt", "PI stetig", "PI PWM"})
        Me.cbHeatControllerFunctionality.Location = New System.Drawing.Point(520, 8)
        Me.cbHeatControllerFunctionality.Name = "cbHeatControllerFunctionality"
        Me.cbHeatControllerFunctionality.Size = New System.Drawing.Size(120, 21)
        Me.cbHeatControllerFunctionality.TabIndex = 24
        '
        'lblProportionalBandHeat
        '
        Me.lblProportionalBandHeat.AutoSize = True
        Me.lblProportionalBandHeat.Location = New System.Drawing.Point(335, 37)
        Me.lblProportionalBandHeat.Name = "lblProportionalBandHeat"
        Me.lblProportionalBandHeat.TabIndex = 25
        Me.lblProportionalBandHeat.Text = "P-Band Heizen"
        '
        'nudProportionalBandHeat
        '
        Me.nudProportionalBandHeat.DecimalPlaces = 1
        Me.nudProportionalBandHeat.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudProportionalBandHeat.Location = New System.Drawing.Point(520, 34)
        Me.nudProportionalBandHeat.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudProportionalBandHeat.Name = "nudProportionalBandHeat"
        Me.nudProportionalBandHeat.Size = New System.Drawing.Size(65, 20)
        Me.nudProportionalBandHeat.TabIndex = 26
        Me.nudProportionalBandHeat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblResetTimeHeat
        '
        Me.lblResetTimeHeat.AutoSize = True
        Me.lblResetTimeHeat.Location = New System.Drawing.Point(335, 63)
        Me.lblResetTimeHeat.Name = "lblResetTimeHeat"
        Me.lblResetTimeHeat.TabIndex = 27
        Me.lblResetTimeHeat.Text = "Nachstellzeit Heizen"
        '
        'nudResetTimeHeat
        '
        Me.nudResetTimeHeat.Location = New System.Drawing.Point(520, 60)
        Me.nudResetTimeHeat.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudResetTimeHeat.Name = "nudResetTimeHeat"
        Me.nudResetTimeHeat.Size = New System.Drawing.Size(65, 20)
        Me.nudResetTimeHeat.TabIndex = 28
        Me.nudResetTimeHeat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMinActuatingValueHeat
        '
        Me.lblMinActuatingValueHeat.AutoSize = True
        Me.lblMinActuatingValueHeat.Location = New System.Drawing.Point(335, 89)
        Me.lblMinActuatingValueHeat.Name = "lblMinActuatingValueHeat"
        Me.lblMinActuatingValueHeat.TabIndex = 29
        Me.lblMinActuatingValueHeat.Text = "Min. Stellgröße Heizen (%)"
        '
        'nudMinActuatingValueHeat
        '
        Me.nudMinActuatingValueHeat.Location = New System.Drawing.Point(520, 86)
        Me.nudMinActuatingValueHeat.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudMinActuatingValueHeat.Name = "nudMinActuatingValueHeat"
        Me.nudMinActuatingValueHeat.Size = New System.Drawing.Size(65, 20)
        Me.nudMinActuatingValueHeat.TabIndex = 30
        Me.nudMinActuatingValueHeat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMaxActuatingValueHeat
        '
        Me.lblMaxActuatingValueHeat.AutoSize = True
        Me.lblMaxActuatingValueHeat.Location = New System.Drawing.Point(335, 115)
        Me.lblMaxActuatingValueHeat.Name = "lblMaxActuatingValueHeat"
        Me.lblMaxActuatingValueHeat.TabIndex = 31
        Me.lblMaxActuatingValueHeat.Text = "Max. Stellgröße Heizen (%)"
        '
        'nudMaxActuatingValueHeat
        '
        Me.nudMaxActuatingValueHeat.Location = New System.Drawing.Point(520, 112)
        Me.nudMaxActuatingValueHeat.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudMaxActuatingValueHeat.Name = "nudMaxActuatingValueHeat"
        Me.nudMaxActuatingValueHeat.Size = New System.Drawing.Size(65, 20)
        Me.nudMaxActuatingValueHeat.TabIndex = 32
        Me.nudMaxActuatingValueHeat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHeatRelayDirection
        '
        Me.lblHeatRelayDirection.AutoSize = True
        Me.lblHeatRelayDirection.Location = New System.Drawing.Point(335, 141)
        Me.lblHeatRelayDirection.Name = "lblHeatRelayDirection"
        Me.lblHeatRelayDirection.TabIndex = 33
        Me.lblHeatRelayDirection.Text = "Relais Heizen"
        '
        'cbHeatRelayDirection
        '
        Me.cbHeatRelayDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHeatRelayDirection.FormattingEnabled = True
        Me.cbHeatRelayDirection.Items.AddRange(New Object() {"Normal (Schließer)", "Invers (Öffner)"})
        Me.cbHeatRelayDirection.Location = New System.Drawing.Point(520, 138)
        Me.cbHeatRelayDirection.Name = "cbHeatRelayDirection"
        Me.cbHeatRelayDirection.Size = New System.Drawing.Size(120, 21)
        Me.cbHeatRelayDirection.TabIndex = 34
        '
        'lblCoolControllerFunctionality
        '
        Me.lblCoolControllerFunctionality.AutoSize = True
        Me.lblCoolControllerFunctionality.Location = New System.Drawing.Point(335, 167)
        Me.lblCoolControllerFunctionality.Name = "lblCoolControllerFunctionality"
        Me.lblCoolControllerFunctionality.TabIndex = 35
        Me.lblCoolControllerFunctionality.Text = "Reglerart Kühlen"
        '
        'cbCoolControllerFunctionality
        '
        Me.cbCoolControllerFunctionality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCoolControllerFunctionality.FormattingEnabled = True
        Me.cbCoolControllerFunctionality.Items.AddRange(New Object() {"2-Punkt", "PI stetig", "PI PWM"})
        Me.cbCoolControllerFunctionality.Location = New System.Drawing.Point(520, 164)
        Me.cbCoolControllerFunctionality.Name = "cbCoolControllerFunctionality"
        Me.cbCoolControllerFunctionality.Size = New System.Drawing.Size(120, 21)
        Me.cbCoolControllerFunctionality.TabIndex = 36
        '
        'lblProportionalBandCool
        '
        Me.lblProportionalBandCool.AutoSize = True
        Me.lblProportionalBandCool.Location = New System.Drawing.Point(335, 193)
        Me.lblProportionalBandCool.Name = "lblProportionalBandCool"
        Me.lblProportionalBandCool.TabIndex = 37
        Me.lblProportionalBandCool.Text = "P-Band Kühlen"
        '
        'nudProportionalBandCool
        '
        Me.nudProportionalBandCool.DecimalPlaces = 1
        Me.nudProportionalBandCool.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudProportionalBandCool.Location = New System.Drawing.Point(520, 190)
        Me.nudProportionalBandCool.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudProportionalBandCool.Name = "nudProportionalBandCool"
        Me.nudProportionalBandCool.Size = New System.Drawing.Size(65, 20)
        Me.nudProportionalBandCool.TabIndex = 38
        Me.nudProportionalBandCool.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblResetTimeCool
        '
        Me.lblResetTimeCool.AutoSize = True
        Me.lblResetTimeCool.Location = New System.Drawing.Point(335, 219)
        Me.lblResetTimeCool.Name = "lblResetTimeCool"
        Me.lblResetTimeCool.TabIndex = 39
        Me.lblResetTimeCool.Text = "Nachstellzeit Kühlen"
        '
        'nudResetTimeCool
        '
        Me.nudResetTimeCool.Location = New System.Drawing.Point(520, 216)
        Me.nudResetTimeCool.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudResetTimeCool.Name = "nudResetTimeCool"
        Me.nudResetTimeCool.Size = New System.Drawing.Size(65, 20)
        Me.nudResetTimeCool.TabIndex = 40
        Me.nudResetTimeCool.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMinActuatingValueCool
        '
        Me.lblMinActuatingValueCool.AutoSize = True
        Me.lblMinActuatingValueCool.Location = New System.Drawing.Point(335, 245)
        Me.lblMinActuatingValueCool.Name = "lblMinActuatingValueCool"
        Me.lblMinActuatingValueCool.TabIndex = 41
        Me.lblMinActuatingValueCool.Text = "Min. Stellgröße Kühlen (%)"
        '
        'nudMinActuatingValueCool
        '
        Me.nudMinActuatingValueCool.Location = New System.Drawing.Point(520, 242)
        Me.nudMinActuatingValueCool.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudMinActuatingValueCool.Name = "nudMinActuatingValueCool"
        Me.nudMinActuatingValueCool.Size = New System.Drawing.Size(65, 20)
        Me.nudMinActuatingValueCool.TabIndex = 42
        Me.nudMinActuatingValueCool.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMaxActuatingValueCool
        '
        Me.lblMaxActuatingValueCool.AutoSize = True
        Me.lblMaxActuatingValueCool.Location = New System.Drawing.Point(335, 271)
        Me.lblMaxActuatingValueCool.Name = "lblMaxActuatingValueCool"
        Me.lblMaxActuatingValueCool.TabIndex = 43
        Me.lblMaxActuatingValueCool.Text = "Max. Stellgröße Kühlen (%)"
        '
        'nudMaxActuatingValueCool
        '
        Me.nudMaxActuatingValueCool.Location = New System.Drawing.Point(520, 268)
        Me.nudMaxActuatingValueCool.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudMaxActuatingValueCool.Name = "nudMaxActuatingValueCool"
        Me.nudMaxActuatingValueCool.Size = New System.Drawing.Size(65, 20)
        Me.nudMaxActuatingValueCool.TabIndex = 44
        Me.nudMaxActuatingValueCool.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCoolRelayDirection
        '
        Me.lblCoolRelayDirection.AutoSize = True
        Me.lblCoolRelayDirection.Location = New System.Drawing.Point(335, 297)
        Me.lblCoolRelayDirection.Name = "lblCoolRelayDirection"
        Me.lblCoolRelayDirection.TabIndex = 45
        Me.lblCoolRelayDirection.Text = "Relais Kühlen"
        '
        'cbCoolRelayDirection
        '
        Me.cbCoolRelayDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCoolRelayDirection.FormattingEnabled = True
        Me.cbCoolRelayDirection.Items.AddRange(New Object() {"Normal (Schließer)", "Invers (Öffner)"})
        Me.cbCoolRelayDirection.Location = New System.Drawing.Point(520, 294)
        Me.cbCoolRelayDirection.Name = "cbCoolRelayDirection"
        Me.cbCoolRelayDirection.Size = New System.Drawing.Size(120, 21)
        Me.cbCoolRelayDirection.TabIndex = 46
        '
        'lblChangeOverInput
        '
        Me.lblChangeOverInput.AutoSize = True
        Me.lblChangeOverInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChangeOverInput.Location = New System.Drawing.Point(10, 11)
        Me.lblChangeOverInput.Name = "lblChangeOverInput"
        Me.lblChangeOverInput.TabIndex = 47
        Me.lblChangeOverInput.Text = "Change-Over"
        '
        'cbChangeOverInput
        '
        Me.cbChangeOverInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbChangeOverInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbChangeOverInput.FormattingEnabled = True
        Me.cbChangeOverInput.Items.AddRange(New Object() {"Heizen", "Kühlen"})
        Me.cbChangeOverInput.Location = New System.Drawing.Point(205, 8)
        Me.cbChangeOverInput.Name = "cbChangeOverInput"
        Me.cbChangeOverInput.Size = New System.Drawing.Size(120, 21)
        Me.cbChangeOverInput.TabIndex = 48
        '
        'lblControllerModeInput
        '
        Me.lblControllerModeInput.AutoSize = True
        Me.lblControllerModeInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControllerModeInput.Location = New System.Drawing.Point(10, 37)
        Me.lblControllerModeInput.Name = "lblControllerModeInput"
        Me.lblControllerModeInput.TabIndex = 49
        Me.lblControllerModeInput.Text = "Betriebsart"
        '
        'cbControllerModeInput
        '
        Me.cbControllerModeInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbControllerModeInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbControllerModeInput.FormattingEnabled = True
        Me.cbControllerModeInput.Items.AddRange(New Object() {"Heizen", "Kühlen", "Heizen und Kühlen"})
        Me.cbControllerModeInput.Location = New System.Drawing.Point(205, 34)
        Me.cbControllerModeInput.Name = "cbControllerModeInput"
        Me.cbControllerModeInput.Size = New System.Drawing.Size(120, 21)
        Me.cbControllerModeInput.TabIndex = 50
        '
        'lblDefaultHeatOutput
        '
        Me.lblDefaultHeatOutput.AutoSize = True
        Me.lblDefaultHeatOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefaultHeatOutput.Location = New System.Drawing.Point(335, 11)
        Me.lblDefaultHeatOutput.Name = "lblDefaultHeatOutput"
        Me.lblDefaultHeatOutput.TabIndex = 51
        Me.lblDefaultHeatOutput.Text = "Vorgabe Ausgang Heizen (%)"
        '
        'nudDefaultHeatOutput
        '
        Me.nudDefaultHeatOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDefaultHeatOutput.Location = New System.Drawing.Point(520, 8)
        Me.nudDefaultHeatOutput.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudDefaultHeatOutput.Name = "nudDefaultHeatOutput"
        Me.nudDefaultHeatOutput.Size = New System.Drawing.Size(65, 20)
        Me.nudDefaultHeatOutput.TabIndex = 52
        Me.nudDefaultHeatOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDefaultCoolOutput
        '
        Me.lblDefaultCoolOutput.AutoSize = True
        Me.lblDefaultCoolOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefaultCoolOutput.Location = New System.Drawing.Point(335, 37)
        Me.lblDefaultCoolOutput.Name = "lblDefaultCoolOutput"
        Me.lblDefaultCoolOutput.TabIndex = 53
        Me.lblDefaultCoolOutput.Text = "Vorgabe Ausgang Kühlen (%)"
        '
        'nudDefaultCoolOutput
        '
        Me.nudDefaultCoolOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDefaultCoolOutput.Location = New System.Drawing.Point(520, 34)
        Me.nudDefaultCoolOutput.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudDefaultCoolOutput.Name = "nudDefaultCoolOutput"
        Me.nudDefaultCoolOutput.Size = New System.Drawing.Size(65, 20)
        Me.nudDefaultCoolOutput.TabIndex = 54
        Me.nudDefaultCoolOutput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSetpointHeatText
        '
        Me.lblSetpointHeatText.AutoSize = True
        Me.lblSetpointHeatText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetpointHeatText.Location = New System.Drawing.Point(10, 11)
        Me.lblSetpointHeatText.Name = "lblSetpointHeatText"
        Me.lblSetpointHeatText.TabIndex = 55
        Me.lblSetpointHeatText.Text = "Sollwert Heizen"
        '
        'lblSetpointHeatValue
        '
        Me.lblSetpointHeatValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSetpointHeatValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSetpointHeatValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetpointHeatValue.Location = New System.Drawing.Point(205, 8)
        Me.lblSetpointHeatValue.Name = "lblSetpointHeatValue"
        Me.lblSetpointHeatValue.Size = New System.Drawing.Size(60, 20)
        Me.lblSetpointHeatValue.TabIndex = 56
        Me.lblSetpointHeatValue.Text = "0"
        Me.lblSetpointHeatValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSetpointCoolText
        '
        Me.lblSetpointCoolText.AutoSize = True
        Me.lblSetpointCoolText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetpointCoolText.Location = New System.Drawing.Point(10, 37)
        Me.lblSetpointCoolText.Name = "lblSetpointCoolText"
        Me.lblSetpointCoolText.TabIndex = 57
        Me.lblSetpointCoolText.Text = "Sollwert Kühlen"
        '
        'lblSetpointCoolValue
        '
        Me.lblSetpointCoolValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSetpointCoolValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSetpointCoolValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetpointCoolValue.Location = New System.Drawing.Point(205, 34)
        Me.lblSetpointCoolValue.Name = "lblSetpointCoolValue"
        Me.lblSetpointCoolValue.Size = New System.Drawing.Size(60, 20)
        Me.lblSetpointCoolValue.TabIndex = 58
        Me.lblSetpointCoolValue.Text = "0"
        Me.lblSetpointCoolValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblActualValueInternText
        '
        Me.lblActualValueInternText.AutoSize = True
        Me.lblActualValueInternText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualValueInternText.Location = New System.Drawing.Point(10, 63)
        Me.lblActualValueInternText.Name = "lblActualValueInternText"
        Me.lblActualValueInternText.TabIndex = 59
        Me.lblActualValueInternText.Text = "Istwert intern"
        '
        'lblActualValueIntern
        '
        Me.lblActualValueIntern.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblActualValueIntern.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActualValueIntern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualValueIntern.Location = New System.Drawing.Point(205, 60)
        Me.lblActualValueIntern.Name = "lblActualValueIntern"
        Me.lblActualValueIntern.Size = New System.Drawing.Size(60, 20)
        Me.lblActualValueIntern.TabIndex = 60
        Me.lblActualValueIntern.Text = "0"
        Me.lblActualValueIntern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblActualValueExternText
        '
        Me.lblActualValueExternText.AutoSize = True
        Me.lblActualValueExternText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualValueExternText.Location = New System.Drawing.Point(10, 89)
        Me.lblActualValueExternText.Name = "lblActualValueExternText"
        Me.lblActualValueExternText.TabIndex = 61
        Me.lblActualValueExternText.Text = "Istwert extern"
        '
        'lblActualValueExtern
        '
        Me.lblActualValueExtern.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblActualValueExtern.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActualValueExtern.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualValueExtern.Location = New System.Drawing.Point(205, 86)
        Me.lblActualValueExtern.Name = "lblActualValueExtern"
        Me.lblActualValueExtern.Size = New System.Drawing.Size(60, 20)
        Me.lblActualValueExtern.TabIndex = 62
        Me.lblActualValueExtern.Text = "0"
        Me.lblActualValueExtern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblControllerModeText
        '
        Me.lblControllerModeText.AutoSize = True
        Me.lblControllerModeText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControllerModeText.Location = New System.Drawing.Point(10, 115)
        Me.lblControllerModeText.Name = "lblControllerModeText"
        Me.lblControllerModeText.TabIndex = 63
        Me.lblControllerModeText.Text = "Betriebsart"
        '
        'lblControllerModeValue
        '
        Me.lblControllerModeValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblControllerModeValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblControllerModeValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControllerModeValue.Location = New System.Drawing.Point(205, 112)
        Me.lblControllerModeValue.Name = "lblControllerModeValue"
        Me.lblControllerModeValue.Size = New System.Drawing.Size(120, 20)
        Me.lblControllerModeValue.TabIndex = 64
        Me.lblControllerModeValue.Text = "0"
        Me.lblControllerModeValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblControllerHeatText
        '
        Me.lblControllerHeatText.AutoSize = True
        Me.lblControllerHeatText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControllerHeatText.Location = New System.Drawing.Point(335, 11)
        Me.lblControllerHeatText.Name = "lblControllerHeatText"
        Me.lblControllerHeatText.TabIndex = 65
        Me.lblControllerHeatText.Text = "Ausgang Heizen"
        '
        'lblControllerHeatValue
        '
        Me.lblControllerHeatValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblControllerHeatValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblControllerHeatValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControllerHeatValue.Location = New System.Drawing.Point(520, 8)
        Me.lblControllerHeatValue.Name = "lblControllerHeatValue"
        Me.lblControllerHeatValue.Size = New System.Drawing.Size(60, 20)
        Me.lblControllerHeatValue.TabIndex = 66
        Me.lblControllerHeatValue.Text = "0"
        Me.lblControllerHeatValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblControllerCoolText
        '
        Me.lblControllerCoolText.AutoSize = True
        Me.lblControllerCoolText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControllerCoolText.Location = New System.Drawing.Point(335, 37)
        Me.lblControllerCoolText.Name = "lblControllerCoolText"
        Me.lblControllerCoolText.TabIndex = 67
        Me.lblControllerCoolText.Text = "Ausgang Kühlen"
        '
        'lblControllerCoolValue
        '
        Me.lblControllerCoolValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblControllerCoolValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblControllerCoolValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControllerCoolValue.Location = New System.Drawing.Point(520, 34)
        Me.lblControllerCoolValue.Name = "lblControllerCoolValue"
        Me.lblControllerCoolValue.Size = New System.Drawing.Size(60, 20)
        Me.lblControllerCoolValue.TabIndex = 68
        Me.lblControllerCoolValue.Text = "0"
        Me.lblControllerCoolValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl6WvOutputText
        '
        Me.lbl6WvOutputText.AutoSize = True
        Me.lbl6WvOutputText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6WvOutputText.Location = New System.Drawing.Point(335, 63)
        Me.lbl6WvOutputText.Name = "lbl6WvOutputText"
        Me.lbl6WvOutputText.TabIndex = 69
        Me.lbl6WvOutputText.Text = "Ausgang 6-Wege-Ventil"
        '
        'lbl6WvOutputValue
        '
        Me.lbl6WvOutputValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl6WvOutputValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl6WvOutputValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6WvOutputValue.Location = New System.Drawing.Point(520, 60)
        Me.lbl6WvOutputValue.Name = "lbl6WvOutputValue"
        Me.lbl6WvOutputValue.Size = New System.Drawing.Size(60, 20)
        Me.lbl6WvOutputValue.TabIndex = 70
        Me.lbl6WvOutputValue.Text = "0"
        Me.lbl6WvOutputValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblActuatingValueText
        '
        Me.lblActuatingValueText.AutoSize = True
        Me.lblActuatingValueText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActuatingValueText.Location = New System.Drawing.Point(335, 89)
        Me.lblActuatingValueText.Name = "lblActuatingValueText"
        Me.lblActuatingValueText.TabIndex = 71
        Me.lblActuatingValueText.Text = "Stellgröße"
        '
        'lblActuatingValue
        '
        Me.lblActuatingValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblActuatingValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActuatingValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActuatingValue.Location = New System.Drawing.Point(520, 86)
        Me.lblActuatingValue.Name = "lblActuatingValue"
        Me.lblActuatingValue.Size = New System.Drawing.Size(60, 20)
        Me.lblActuatingValue.TabIndex = 72
        Me.lblActuatingValue.Text = "0"
        Me.lblActuatingValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uctlController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlp)
        Me.Name = "uctlController"
        Me.Size = New System.Drawing.Size(654, 710)
        Me.tlp.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.pnlConfigurationHeader.ResumeLayout(False)
        Me.pnlConfigurationHeader.PerformLayout()
        Me.pnlInputHeader.ResumeLayout(False)
        Me.pnlInputHeader.PerformLayout()
        Me.pnlOutputHeader.ResumeLayout(False)
        Me.pnlOutputHeader.PerformLayout()
        Me.pnlConfiguration.ResumeLayout(False)
        Me.pnlConfiguration.PerformLayout()
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        Me.pnlOutput.ResumeLayout(False)
        Me.pnlOutput.PerformLayout()
        CType(Me.nudControllerDeadBand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudControllerDeadBandEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSetpointStandby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFrostProtection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHeatProtection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudControllerHysteresis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPwmCycleTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProportionalBandHeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudResetTimeHeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinActuatingValueHeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMaxActuatingValueHeat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProportionalBandCool, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudResetTimeCool, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinActuatingValueCool, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMaxActuatingValueCool, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDefaultHeatOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDefaultCoolOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlp As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblHeaderCtr As System.Windows.Forms.Label
    Friend WithEvents pnlConfigurationHeader As System.Windows.Forms.Panel
    Friend WithEvents lblConfigurationHeader As System.Windows.Forms.Label
    Friend WithEvents pnlInputHeader As System.Windows.Forms.Panel
    Friend WithEvents lblInputHeader As System.Windows.Forms.Label
    Friend WithEvents pnlOutputHeader As System.Windows.Forms.Panel
    Friend WithEvents lblOutputHeader As System.Windows.Forms.Label
    Friend WithEvents pnlConfiguration As System.Windows.Forms.Panel
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents pnlOutput As System.Windows.Forms.Panel
    Friend WithEvents lbl6WvType As System.Windows.Forms.Label
    Friend WithEvents cb6WvType As System.Windows.Forms.ComboBox
    Friend WithEvents lblControllerDeadBand As System.Windows.Forms.Label
    Friend WithEvents nudControllerDeadBand As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblControllerDeadBandEco As System.Windows.Forms.Label
    Friend WithEvents nudControllerDeadBandEco As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSetpointStandby As System.Windows.Forms.Label
    Friend WithEvents nudSetpointStandby As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFrostProtection As System.Windows.Forms.Label
    Friend WithEvents nudFrostProtection As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHeatProtection As System.Windows.Forms.Label
    Friend WithEvents nudHeatProtection As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblControllerHysteresis As System.Windows.Forms.Label
    Friend WithEvents nudControllerHysteresis As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblControllerModeAfterReset As System.Windows.Forms.Label
    Friend WithEvents cbControllerModeAfterReset As System.Windows.Forms.ComboBox
    Friend WithEvents lblValveProtection As System.Windows.Forms.Label
    Friend WithEvents cbValveProtection As System.Windows.Forms.ComboBox
    Friend WithEvents lblPwmCycleTime As System.Windows.Forms.Label
    Friend WithEvents nudPwmCycleTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblActuatingValueBehaviour As System.Windows.Forms.Label
    Friend WithEvents cbActuatingValueBehaviour As System.Windows.Forms.ComboBox
    Friend WithEvents lblHeatControllerFunctionality As System.Windows.Forms.Label
    Friend WithEvents cbHeatControllerFunctionality As System.Windows.Forms.ComboBox
    Friend WithEvents lblProportionalBandHeat As System.Windows.Forms.Label
    Friend WithEvents nudProportionalBandHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblResetTimeHeat As System.Windows.Forms.Label
    Friend WithEvents nudResetTimeHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMinActuatingValueHeat As System.Windows.Forms.Label
    Friend WithEvents nudMinActuatingValueHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMaxActuatingValueHeat As System.Windows.Forms.Label
    Friend WithEvents nudMaxActuatingValueHeat As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHeatRelayDirection As System.Windows.Forms.Label
    Friend WithEvents cbHeatRelayDirection As System.Windows.Forms.ComboBox
    Friend WithEvents lblCoolControllerFunctionality As System.Windows.Forms.Label
    Friend WithEvents cbCoolControllerFunctionality As System.Windows.Forms.ComboBox
    Friend WithEvents lblProportionalBandCool As System.Windows.Forms.Label
    Friend WithEvents nudProportionalBandCool As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblResetTimeCool As System.Windows.Forms.Label
    Friend WithEvents nudResetTimeCool As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMinActuatingValueCool As System.Windows.Forms.Label
    Friend WithEvents nudMinActuatingValueCool As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMaxActuatingValueCool As System.Windows.Forms.Label
    Friend WithEvents nudMaxActuatingValueCool As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblCoolRelayDirection As System.Windows.Forms.Label
    Friend WithEvents cbCoolRelayDirection As System.Windows.Forms.ComboBox
    Friend WithEvents lblChangeOverInput As System.Windows.Forms.Label
    Friend WithEvents cbChangeOverInput As System.Windows.Forms.ComboBox
    Friend WithEvents lblControllerModeInput As System.Windows.Forms.Label
    Friend WithEvents cbControllerModeInput As System.Windows.Forms.ComboBox
    Friend WithEvents lblDefaultHeatOutput As System.Windows.Forms.Label
    Friend WithEvents nudDefaultHeatOutput As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDefaultCoolOutput As System.Windows.Forms.Label
    Friend WithEvents nudDefaultCoolOutput As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSetpointHeatText As System.Windows.Forms.Label
    Friend WithEvents lblSetpointHeatValue As System.Windows.Forms.Label
    Friend WithEvents lblSetpointCoolText As System.Windows.Forms.Label
    Friend WithEvents lblSetpointCoolValue As System.Windows.Forms.Label
    Friend WithEvents lblActualValueInternText As System.Windows.Forms.Label
    Friend WithEvents lblActualValueIntern As System.Windows.Forms.Label
    Friend WithEvents lblActualValueExternText As System.Windows.Forms.Label
    Friend WithEvents lblActualValueExtern As System.Windows.Forms.Label
    Friend WithEvents lblControllerModeText As System.Windows.Forms.Label
    Friend WithEvents lblControllerModeValue As System.Windows.Forms.Label
    Friend WithEvents lblControllerHeatText As System.Windows.Forms.Label
    Friend WithEvents lblControllerHeatValue As System.Windows.Forms.Label
    Friend WithEvents lblControllerCoolText As System.Windows.Forms.Label
    Friend WithEvents lblControllerCoolValue As System.Windows.Forms.Label
    Friend WithEvents lbl6WvOutputText As System.Windows.Forms.Label
    Friend WithEvents lbl6WvOutputValue As System.Windows.Forms.Label
    Friend WithEvents lblActuatingValueText As System.Windows.Forms.Label
    Friend WithEvents lblActuatingValue As System.Windows.Forms.Label
End Class
