<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctlFanCoil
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
        Me.tlp = New System.Windows.Forms.TableLayoutPanel
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.lblHeaderFan = New System.Windows.Forms.Label
        Me.pnlConfigurationHeader = New System.Windows.Forms.Panel
        Me.lblConfigurationHeader = New System.Windows.Forms.Label
        Me.pnlInputHeader = New System.Windows.Forms.Panel
        Me.lblInputHeader = New System.Windows.Forms.Label
        Me.pnlOutputHeader = New System.Windows.Forms.Panel
        Me.lblOutputHeader = New System.Windows.Forms.Label
        Me.pnlConfiguration = New System.Windows.Forms.Panel
        Me.lblNrOfFanStages = New System.Windows.Forms.Label
        Me.cbNrOfFanStages = New System.Windows.Forms.ComboBox
        Me.lblFanStage1Treshold = New System.Windows.Forms.Label
        Me.nudFanStage1Treshold = New System.Windows.Forms.NumericUpDown
        Me.lblMaxFanOutputAtTemperature = New System.Windows.Forms.Label
        Me.nudMaxFanOutputAtTemperature = New System.Windows.Forms.NumericUpDown
        Me.lblFanStage2Treshold = New System.Windows.Forms.Label
        Me.nudFanStage2Treshold = New System.Windows.Forms.NumericUpDown
        Me.lblFanStage3Treshold = New System.Windows.Forms.Label
        Me.nudFanStage3Treshold = New System.Windows.Forms.NumericUpDown
        Me.lblFanStageAssign = New System.Windows.Forms.Label
        Me.cbFanStageAssign = New System.Windows.Forms.ComboBox
        Me.lblFanCoilSteps = New System.Windows.Forms.Label
        Me.cbFanCoilSteps = New System.Windows.Forms.ComboBox
        Me.lblFancoilMinimum = New System.Windows.Forms.Label
        Me.nudFancoilMinimum = New System.Windows.Forms.NumericUpDown
        Me.lblFancoilMaximum = New System.Windows.Forms.Label
        Me.nudFancoilMaximum = New System.Windows.Forms.NumericUpDown
        Me.lblFancoilStartupTime = New System.Windows.Forms.Label
        Me.nudFancoilStartupTime = New System.Windows.Forms.NumericUpDown
        Me.lblSwitchBehaviourFan = New System.Windows.Forms.Label
        Me.nudSwitchBehaviourFan = New System.Windows.Forms.NumericUpDown
        Me.pnlInput = New System.Windows.Forms.Panel
        Me.lblFanStageInput = New System.Windows.Forms.Label
        Me.cbFanStageInput = New System.Windows.Forms.ComboBox
        Me.lblFanStageInputEC = New System.Windows.Forms.Label
        Me.nudFanStageInputEC = New System.Windows.Forms.NumericUpDown
        Me.pnlOutput = New System.Windows.Forms.Panel
        Me.lblFanStageText = New System.Windows.Forms.Label
        Me.lblFanStageValue = New System.Windows.Forms.Label
        Me.tlp.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlConfigurationHeader.SuspendLayout()
        Me.pnlInputHeader.SuspendLayout()
        Me.pnlOutputHeader.SuspendLayout()
        Me.pnlConfiguration.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.pnlOutput.SuspendLayout()
        CType(Me.nudFanStage1Treshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMaxFanOutputAtTemperature, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFanStage2Treshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFanStage3Treshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFancoilMinimum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFancoilMaximum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFancoilStartupTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSwitchBehaviourFan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFanStageInputEC, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 315.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.tlp.Size = New System.Drawing.Size(650, 710)
        Me.tlp.TabIndex = 0
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlHeader.Controls.Add(Me.lblHeaderFan)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHeader.Location = New System.Drawing.Point(3, 3)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(644, 34)
        Me.pnlHeader.TabIndex = 0
        '
        'lblHeaderFan
        '
        Me.lblHeaderFan.AutoSize = True
        Me.lblHeaderFan.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderFan.Location = New System.Drawing.Point(3, 10)
        Me.lblHeaderFan.Name = "lblHeaderFan"
        Me.lblHeaderFan.Padding = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.lblHeaderFan.Size = New System.Drawing.Size(104, 16)
        Me.lblHeaderFan.TabIndex = 0
        Me.lblHeaderFan.Text = "+Lüfterstufe"
        '
        'pnlConfigurationHeader
        '
        Me.pnlConfigurationHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlConfigurationHeader.Controls.Add(Me.lblConfigurationHeader)
        Me.pnlConfigurationHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfigurationHeader.Location = New System.Drawing.Point(3, 43)
        Me.pnlConfigurationHeader.Name = "pnlConfigurationHeader"
        Me.pnlConfigurationHeader.Size = New System.Drawing.Size(644, 29)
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
        Me.lblConfigurationHeader.TabIndex = 1
        Me.lblConfigurationHeader.Text = "++Konfigurationsregister"
        '
        'pnlInputHeader
        '
        Me.pnlInputHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlInputHeader.Controls.Add(Me.lblInputHeader)
        Me.pnlInputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInputHeader.Location = New System.Drawing.Point(3, 393)
        Me.pnlInputHeader.Name = "pnlInputHeader"
        Me.pnlInputHeader.Size = New System.Drawing.Size(644, 29)
        Me.pnlInputHeader.TabIndex = 2
        '
        'lblInputHeader
        '
        Me.lblInputHeader.AutoSize = True
        Me.lblInputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInputHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblInputHeader.Name = "lblInputHeader"
        Me.lblInputHeader.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.lblInputHeader.Size = New System.Drawing.Size(181, 21)
        Me.lblInputHeader.TabIndex = 2
        Me.lblInputHeader.Text = "++Eingangsregister"
        '
        'pnlOutputHeader
        '
        Me.pnlOutputHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlOutputHeader.Controls.Add(Me.lblOutputHeader)
        Me.pnlOutputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutputHeader.Location = New System.Drawing.Point(3, 498)
        Me.pnlOutputHeader.Name = "pnlOutputHeader"
        Me.pnlOutputHeader.Size = New System.Drawing.Size(644, 29)
        Me.pnlOutputHeader.TabIndex = 3
        '
        'lblOutputHeader
        '
        Me.lblOutputHeader.AutoSize = True
        Me.lblOutputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOutputHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblOutputHeader.Name = "lblOutputHeader"
        Me.lblOutputHeader.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.lblOutputHeader.Size = New System.Drawing.Size(181, 21)
        Me.lblOutputHeader.TabIndex = 3
        Me.lblOutputHeader.Text = "++Ausgangsregister"
        '
        'pnlConfiguration
        '
        Me.pnlConfiguration.Controls.Add(Me.cbNrOfFanStages)
        Me.pnlConfiguration.Controls.Add(Me.lblNrOfFanStages)
        Me.pnlConfiguration.Controls.Add(Me.nudFanStage1Treshold)
        Me.pnlConfiguration.Controls.Add(Me.lblFanStage1Treshold)
        Me.pnlConfiguration.Controls.Add(Me.nudMaxFanOutputAtTemperature)
        Me.pnlConfiguration.Controls.Add(Me.lblMaxFanOutputAtTemperature)
        Me.pnlConfiguration.Controls.Add(Me.nudFanStage2Treshold)
        Me.pnlConfiguration.Controls.Add(Me.lblFanStage2Treshold)
        Me.pnlConfiguration.Controls.Add(Me.nudFanStage3Treshold)
        Me.pnlConfiguration.Controls.Add(Me.lblFanStage3Treshold)
        Me.pnlConfiguration.Controls.Add(Me.cbFanStageAssign)
        Me.pnlConfiguration.Controls.Add(Me.lblFanStageAssign)
        Me.pnlConfiguration.Controls.Add(Me.cbFanCoilSteps)
        Me.pnlConfiguration.Controls.Add(Me.lblFanCoilSteps)
        Me.pnlConfiguration.Controls.Add(Me.nudFancoilMinimum)
        Me.pnlConfiguration.Controls.Add(Me.lblFancoilMinimum)
        Me.pnlConfiguration.Controls.Add(Me.nudFancoilMaximum)
        Me.pnlConfiguration.Controls.Add(Me.lblFancoilMaximum)
        Me.pnlConfiguration.Controls.Add(Me.nudFancoilStartupTime)
        Me.pnlConfiguration.Controls.Add(Me.lblFancoilStartupTime)
        Me.pnlConfiguration.Controls.Add(Me.nudSwitchBehaviourFan)
        Me.pnlConfiguration.Controls.Add(Me.lblSwitchBehaviourFan)
        Me.pnlConfiguration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfiguration.Location = New System.Drawing.Point(3, 78)
        Me.pnlConfiguration.Name = "pnlConfiguration"
        Me.pnlConfiguration.Size = New System.Drawing.Size(644, 309)
        Me.pnlConfiguration.TabIndex = 4
        '
        'lblNrOfFanStages
        '
        Me.lblNrOfFanStages.AutoSize = True
        Me.lblNrOfFanStages.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNrOfFanStages.Location = New System.Drawing.Point(10, 15)
        Me.lblNrOfFanStages.Name = "lblNrOfFanStages"
        Me.lblNrOfFanStages.Size = New System.Drawing.Size(114, 13)
        Me.lblNrOfFanStages.TabIndex = 10
        Me.lblNrOfFanStages.Text = "Anzahl Lüfterstufen"
        '
        'cbNrOfFanStages
        '
        Me.cbNrOfFanStages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNrOfFanStages.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNrOfFanStages.FormattingEnabled = True
        Me.cbNrOfFanStages.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cbNrOfFanStages.Location = New System.Drawing.Point(236, 12)
        Me.cbNrOfFanStages.Name = "cbNrOfFanStages"
        Me.cbNrOfFanStages.Size = New System.Drawing.Size(150, 21)
        Me.cbNrOfFanStages.TabIndex = 11
        '
        'lblFanStage1Treshold
        '
        Me.lblFanStage1Treshold.AutoSize = True
        Me.lblFanStage1Treshold.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanStage1Treshold.Location = New System.Drawing.Point(10, 42)
        Me.lblFanStage1Treshold.Name = "lblFanStage1Treshold"
        Me.lblFanStage1Treshold.Size = New System.Drawing.Size(168, 13)
        Me.lblFanStage1Treshold.TabIndex = 12
        Me.lblFanStage1Treshold.Text = "Schaltschwelle Lüfterstufe 1"
        '
        'nudFanStage1Treshold
        '
        Me.nudFanStage1Treshold.DecimalPlaces = 1
        Me.nudFanStage1Treshold.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFanStage1Treshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFanStage1Treshold.Location = New System.Drawing.Point(236, 39)
        Me.nudFanStage1Treshold.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFanStage1Treshold.Name = "nudFanStage1Treshold"
        Me.nudFanStage1Treshold.Size = New System.Drawing.Size(65, 21)
        Me.nudFanStage1Treshold.TabIndex = 13
        Me.nudFanStage1Treshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMaxFanOutputAtTemperature
        '
        Me.lblMaxFanOutputAtTemperature.AutoSize = True
        Me.lblMaxFanOutputAtTemperature.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxFanOutputAtTemperature.Location = New System.Drawing.Point(10, 42)
        Me.lblMaxFanOutputAtTemperature.Name = "lblMaxFanOutputAtTemperature"
        Me.lblMaxFanOutputAtTemperature.Size = New System.Drawing.Size(234, 13)
        Me.lblMaxFanOutputAtTemperature.TabIndex = 14
        Me.lblMaxFanOutputAtTemperature.Text = "Max. Lüfterleistung bei Regelabweichung"
        '
        'nudMaxFanOutputAtTemperature
        '
        Me.nudMaxFanOutputAtTemperature.DecimalPlaces = 1
        Me.nudMaxFanOutputAtTemperature.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMaxFanOutputAtTemperature.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudMaxFanOutputAtTemperature.Location = New System.Drawing.Point(236, 39)
        Me.nudMaxFanOutputAtTemperature.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudMaxFanOutputAtTemperature.Name = "nudMaxFanOutputAtTemperature"
        Me.nudMaxFanOutputAtTemperature.Size = New System.Drawing.Size(65, 21)
        Me.nudMaxFanOutputAtTemperature.TabIndex = 15
        Me.nudMaxFanOutputAtTemperature.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFanStage2Treshold
        '
        Me.lblFanStage2Treshold.AutoSize = True
        Me.lblFanStage2Treshold.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanStage2Treshold.Location = New System.Drawing.Point(10, 69)
        Me.lblFanStage2Treshold.Name = "lblFanStage2Treshold"
        Me.lblFanStage2Treshold.Size = New System.Drawing.Size(168, 13)
        Me.lblFanStage2Treshold.TabIndex = 16
        Me.lblFanStage2Treshold.Text = "Schaltschwelle Lüfterstufe 2"
        '
        'nudFanStage2Treshold
        '
        Me.nudFanStage2Treshold.DecimalPlaces = 1
        Me.nudFanStage2Treshold.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFanStage2Treshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFanStage2Treshold.Location = New System.Drawing.Point(236, 66)
        Me.nudFanStage2Treshold.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFanStage2Treshold.Name = "nudFanStage2Treshold"
        Me.nudFanStage2Treshold.Size = New System.Drawing.Size(65, 21)
        Me.nudFanStage2Treshold.TabIndex = 17
        Me.nudFanStage2Treshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFanStage3Treshold
        '
        Me.lblFanStage3Treshold.AutoSize = True
        Me.lblFanStage3Treshold.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanStage3Treshold.Location = New System.Drawing.Point(10, 96)
        Me.lblFanStage3Treshold.Name = "lblFanStage3Treshold"
        Me.lblFanStage3Treshold.Size = New System.Drawing.Size(168, 13)
        Me.lblFanStage3Treshold.TabIndex = 18
        Me.lblFanStage3Treshold.Text = "Schaltschwelle Lüfterstufe 3"
        '
        'nudFanStage3Treshold
        '
        Me.nudFanStage3Treshold.DecimalPlaces = 1
        Me.nudFanStage3Treshold.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFanStage3Treshold.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFanStage3Treshold.Location = New System.Drawing.Point(236, 93)
        Me.nudFanStage3Treshold.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFanStage3Treshold.Name = "nudFanStage3Treshold"
        Me.nudFanStage3Treshold.Size = New System.Drawing.Size(65, 21)
        Me.nudFanStage3Treshold.TabIndex = 19
        Me.nudFanStage3Treshold.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFanStageAssign
        '
        Me.lblFanStageAssign.AutoSize = True
        Me.lblFanStageAssign.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanStageAssign.Location = New System.Drawing.Point(10, 123)
        Me.lblFanStageAssign.Name = "lblFanStageAssign"
        Me.lblFanStageAssign.Size = New System.Drawing.Size(96, 13)
        Me.lblFanStageAssign.TabIndex = 20
        Me.lblFanStageAssign.Text = "Zuordnung Lüfter"
        '
        'cbFanStageAssign
        '
        Me.cbFanStageAssign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanStageAssign.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFanStageAssign.FormattingEnabled = True
        Me.cbFanStageAssign.Items.AddRange(New Object() {"Heizen und Kühlen", "nur Heizen", "nur Kühlen"})
        Me.cbFanStageAssign.Location = New System.Drawing.Point(236, 120)
        Me.cbFanStageAssign.Name = "cbFanStageAssign"
        Me.cbFanStageAssign.Size = New System.Drawing.Size(150, 21)
        Me.cbFanStageAssign.TabIndex = 21
        '
        'lblFanCoilSteps
        '
        Me.lblFanCoilSteps.AutoSize = True
        Me.lblFanCoilSteps.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanCoilSteps.Location = New System.Drawing.Point(10, 150)
        Me.lblFanCoilSteps.Name = "lblFanCoilSteps"
        Me.lblFanCoilSteps.Size = New System.Drawing.Size(78, 13)
        Me.lblFanCoilSteps.TabIndex = 22
        Me.lblFanCoilSteps.Text = "Lüfterbetrieb"
        '
        'cbFanCoilSteps
        '
        Me.cbFanCoilSteps.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanCoilSteps.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFanCoilSteps.FormattingEnabled = True
        Me.cbFanCoilSteps.Items.AddRange(New Object() {"stufenlos", "gestuft"})
        Me.cbFanCoilSteps.Location = New System.Drawing.Point(236, 147)
        Me.cbFanCoilSteps.Name = "cbFanCoilSteps"
        Me.cbFanCoilSteps.Size = New System.Drawing.Size(150, 21)
        Me.cbFanCoilSteps.TabIndex = 23
        '
        'lblFancoilMinimum
        '
        Me.lblFancoilMinimum.AutoSize = True
        Me.lblFancoilMinimum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFancoilMinimum.Location = New System.Drawing.Point(10, 177)
        Me.lblFancoilMinimum.Name = "lblFancoilMinimum"
        Me.lblFancoilMinimum.Size = New System.Drawing.Size(108, 13)
        Me.lblFancoilMinimum.TabIndex = 24
        Me.lblFancoilMinimum.Text = "Lüfter Minimum [%]"
        '
        'nudFancoilMinimum
        '
        Me.nudFancoilMinimum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFancoilMinimum.Location = New System.Drawing.Point(236, 174)
        Me.nudFancoilMinimum.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudFancoilMinimum.Name = "nudFancoilMinimum"
        Me.nudFancoilMinimum.Size = New System.Drawing.Size(65, 21)
        Me.nudFancoilMinimum.TabIndex = 25
        Me.nudFancoilMinimum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFancoilMaximum
        '
        Me.lblFancoilMaximum.AutoSize = True
        Me.lblFancoilMaximum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFancoilMaximum.Location = New System.Drawing.Point(10, 204)
        Me.lblFancoilMaximum.Name = "lblFancoilMaximum"
        Me.lblFancoilMaximum.Size = New System.Drawing.Size(108, 13)
        Me.lblFancoilMaximum.TabIndex = 26
        Me.lblFancoilMaximum.Text = "Lüfter Maximum [%]"
        '
        'nudFancoilMaximum
        '
        Me.nudFancoilMaximum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFancoilMaximum.Location = New System.Drawing.Point(236, 201)
        Me.nudFancoilMaximum.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudFancoilMaximum.Name = "nudFancoilMaximum"
        Me.nudFancoilMaximum.Size = New System.Drawing.Size(65, 21)
        Me.nudFancoilMaximum.TabIndex = 27
        Me.nudFancoilMaximum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFancoilStartupTime
        '
        Me.lblFancoilStartupTime.AutoSize = True
        Me.lblFancoilStartupTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFancoilStartupTime.Location = New System.Drawing.Point(10, 231)
        Me.lblFancoilStartupTime.Name = "lblFancoilStartupTime"
        Me.lblFancoilStartupTime.Size = New System.Drawing.Size(126, 13)
        Me.lblFancoilStartupTime.TabIndex = 28
        Me.lblFancoilStartupTime.Text = "Lüfter Anlaufzeit [s]"
        '
        'nudFancoilStartupTime
        '
        Me.nudFancoilStartupTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFancoilStartupTime.Location = New System.Drawing.Point(236, 228)
        Me.nudFancoilStartupTime.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudFancoilStartupTime.Name = "nudFancoilStartupTime"
        Me.nudFancoilStartupTime.Size = New System.Drawing.Size(65, 21)
        Me.nudFancoilStartupTime.TabIndex = 29
        Me.nudFancoilStartupTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSwitchBehaviourFan
        '
        Me.lblSwitchBehaviourFan.AutoSize = True
        Me.lblSwitchBehaviourFan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSwitchBehaviourFan.Location = New System.Drawing.Point(10, 258)
        Me.lblSwitchBehaviourFan.Name = "lblSwitchBehaviourFan"
        Me.lblSwitchBehaviourFan.Size = New System.Drawing.Size(132, 13)
        Me.lblSwitchBehaviourFan.TabIndex = 30
        Me.lblSwitchBehaviourFan.Text = "Schaltverhalten Lüfter"
        '
        'nudSwitchBehaviourFan
        '
        Me.nudSwitchBehaviourFan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSwitchBehaviourFan.Location = New System.Drawing.Point(236, 255)
        Me.nudSwitchBehaviourFan.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudSwitchBehaviourFan.Name = "nudSwitchBehaviourFan"
        Me.nudSwitchBehaviourFan.Size = New System.Drawing.Size(65, 21)
        Me.nudSwitchBehaviourFan.TabIndex = 31
        Me.nudSwitchBehaviourFan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlInput
        '
        Me.pnlInput.Controls.Add(Me.cbFanStageInput)
        Me.pnlInput.Controls.Add(Me.lblFanStageInput)
        Me.pnlInput.Controls.Add(Me.nudFanStageInputEC)
        Me.pnlInput.Controls.Add(Me.lblFanStageInputEC)
        Me.pnlInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInput.Location = New System.Drawing.Point(3, 428)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(644, 64)
        Me.pnlInput.TabIndex = 5
        '
        'lblFanStageInput
        '
        Me.lblFanStageInput.AutoSize = True
        Me.lblFanStageInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanStageInput.Location = New System.Drawing.Point(10, 15)
        Me.lblFanStageInput.Name = "lblFanStageInput"
        Me.lblFanStageInput.Size = New System.Drawing.Size(114, 13)
        Me.lblFanStageInput.TabIndex = 32
        Me.lblFanStageInput.Text = "Vorgabe Lüfterstufe"
        '
        'cbFanStageInput
        '
        Me.cbFanStageInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanStageInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFanStageInput.FormattingEnabled = True
        Me.cbFanStageInput.Items.AddRange(New Object() {"AUS", "STUFE 1", "STUFE 2", "STUFE 3", "AUTO"})
        Me.cbFanStageInput.Location = New System.Drawing.Point(236, 12)
        Me.cbFanStageInput.Name = "cbFanStageInput"
        Me.cbFanStageInput.Size = New System.Drawing.Size(150, 21)
        Me.cbFanStageInput.TabIndex = 33
        '
        'lblFanStageInputEC
        '
        Me.lblFanStageInputEC.AutoSize = True
        Me.lblFanStageInputEC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanStageInputEC.Location = New System.Drawing.Point(10, 15)
        Me.lblFanStageInputEC.Name = "lblFanStageInputEC"
        Me.lblFanStageInputEC.Size = New System.Drawing.Size(156, 13)
        Me.lblFanStageInputEC.TabIndex = 34
        Me.lblFanStageInputEC.Text = "Vorgabe Lüfterleistung [%]"
        '
        'nudFanStageInputEC
        '
        Me.nudFanStageInputEC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFanStageInputEC.Location = New System.Drawing.Point(236, 12)
        Me.nudFanStageInputEC.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudFanStageInputEC.Name = "nudFanStageInputEC"
        Me.nudFanStageInputEC.Size = New System.Drawing.Size(65, 21)
        Me.nudFanStageInputEC.TabIndex = 35
        Me.nudFanStageInputEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlOutput
        '
        Me.pnlOutput.Controls.Add(Me.lblFanStageValue)
        Me.pnlOutput.Controls.Add(Me.lblFanStageText)
        Me.pnlOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutput.Location = New System.Drawing.Point(3, 533)
        Me.pnlOutput.Name = "pnlOutput"
        Me.pnlOutput.Size = New System.Drawing.Size(644, 54)
        Me.pnlOutput.TabIndex = 6
        '
        'lblFanStageValue
        '
        Me.lblFanStageValue.AutoSize = True
        Me.lblFanStageValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblFanStageValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFanStageValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanStageValue.Location = New System.Drawing.Point(236, 12)
        Me.lblFanStageValue.MaximumSize = New System.Drawing.Size(66, 15)
        Me.lblFanStageValue.MinimumSize = New System.Drawing.Size(50, 20)
        Me.lblFanStageValue.Name = "lblFanStageValue"
        Me.lblFanStageValue.Size = New System.Drawing.Size(50, 20)
        Me.lblFanStageValue.TabIndex = 36
        Me.lblFanStageValue.Text = "0"
        Me.lblFanStageValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFanStageText
        '
        Me.lblFanStageText.AutoSize = True
        Me.lblFanStageText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFanStageText.Location = New System.Drawing.Point(10, 15)
        Me.lblFanStageText.Name = "lblFanStageText"
        Me.lblFanStageText.Size = New System.Drawing.Size(62, 13)
        Me.lblFanStageText.TabIndex = 37
        Me.lblFanStageText.Text = "Lüfterstufe"
        '
        'uctlFanCoil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlp)
        Me.Name = "uctlFanCoil"
        Me.Size = New System.Drawing.Size(650, 710)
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
        CType(Me.nudFanStage1Treshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMaxFanOutputAtTemperature, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFanStage2Treshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFanStage3Treshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFancoilMinimum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFancoilMaximum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFancoilStartupTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSwitchBehaviourFan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFanStageInputEC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlp As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblHeaderFan As System.Windows.Forms.Label
    Friend WithEvents pnlConfigurationHeader As System.Windows.Forms.Panel
    Friend WithEvents lblConfigurationHeader As System.Windows.Forms.Label
    Friend WithEvents pnlInputHeader As System.Windows.Forms.Panel
    Friend WithEvents lblInputHeader As System.Windows.Forms.Label
    Friend WithEvents pnlOutputHeader As System.Windows.Forms.Panel
    Friend WithEvents lblOutputHeader As System.Windows.Forms.Label
    Friend WithEvents pnlConfiguration As System.Windows.Forms.Panel
    Friend WithEvents lblNrOfFanStages As System.Windows.Forms.Label
    Friend WithEvents cbNrOfFanStages As System.Windows.Forms.ComboBox
    Friend WithEvents lblFanStage1Treshold As System.Windows.Forms.Label
    Friend WithEvents nudFanStage1Treshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMaxFanOutputAtTemperature As System.Windows.Forms.Label
    Friend WithEvents nudMaxFanOutputAtTemperature As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFanStage2Treshold As System.Windows.Forms.Label
    Friend WithEvents nudFanStage2Treshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFanStage3Treshold As System.Windows.Forms.Label
    Friend WithEvents nudFanStage3Treshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFanStageAssign As System.Windows.Forms.Label
    Friend WithEvents cbFanStageAssign As System.Windows.Forms.ComboBox
    Friend WithEvents lblFanCoilSteps As System.Windows.Forms.Label
    Friend WithEvents cbFanCoilSteps As System.Windows.Forms.ComboBox
    Friend WithEvents lblFancoilMinimum As System.Windows.Forms.Label
    Friend WithEvents nudFancoilMinimum As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFancoilMaximum As System.Windows.Forms.Label
    Friend WithEvents nudFancoilMaximum As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFancoilStartupTime As System.Windows.Forms.Label
    Friend WithEvents nudFancoilStartupTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSwitchBehaviourFan As System.Windows.Forms.Label
    Friend WithEvents nudSwitchBehaviourFan As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents lblFanStageInput As System.Windows.Forms.Label
    Friend WithEvents cbFanStageInput As System.Windows.Forms.ComboBox
    Friend WithEvents lblFanStageInputEC As System.Windows.Forms.Label
    Friend WithEvents nudFanStageInputEC As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlOutput As System.Windows.Forms.Panel
    Friend WithEvents lblFanStageText As System.Windows.Forms.Label
    Friend WithEvents lblFanStageValue As System.Windows.Forms.Label
End Class
