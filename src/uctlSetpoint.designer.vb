<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctlSetpoint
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
        Me.lblHeaderStp = New System.Windows.Forms.Label
        Me.pnlConfigurationHeader = New System.Windows.Forms.Panel
        Me.lblConfigurationHeader = New System.Windows.Forms.Label
        Me.pnlInputHeader = New System.Windows.Forms.Panel
        Me.lblInputHeader = New System.Windows.Forms.Label
        Me.pnlOutputHeader = New System.Windows.Forms.Panel
        Me.lblOutputHeader = New System.Windows.Forms.Label
        Me.pnlInput = New System.Windows.Forms.Panel
        Me.nudSetPointBaseInput = New System.Windows.Forms.NumericUpDown
        Me.nudSetPointOffsetInput = New System.Windows.Forms.NumericUpDown
        Me.lblSetPointBaseInput = New System.Windows.Forms.Label
        Me.lblSetPointOffsetInput = New System.Windows.Forms.Label
        Me.pnlConfiguration = New System.Windows.Forms.Panel
        Me.cbSetOffsetBehaviour = New System.Windows.Forms.ComboBox
        Me.lblSetOffsetBehaviour = New System.Windows.Forms.Label
        Me.nudSetPointStepRange = New System.Windows.Forms.NumericUpDown
        Me.lblSetPointStepRange = New System.Windows.Forms.Label
        Me.nudSetPointRange = New System.Windows.Forms.NumericUpDown
        Me.lblSetPointRange = New System.Windows.Forms.Label
        Me.lblSetPointAfterReset = New System.Windows.Forms.Label
        Me.nudSetPointAfterReset = New System.Windows.Forms.NumericUpDown
        Me.pnlOutput = New System.Windows.Forms.Panel
        Me.lblSetPointCoolValue = New System.Windows.Forms.Label
        Me.lblSetPointCoolText = New System.Windows.Forms.Label
        Me.lblSetPointOffsetValue = New System.Windows.Forms.Label
        Me.lblSetPointHeatValue = New System.Windows.Forms.Label
        Me.lblSetPointOffsetText = New System.Windows.Forms.Label
        Me.lblSetPointHeatText = New System.Windows.Forms.Label
        Me.tlp.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlConfigurationHeader.SuspendLayout()
        Me.pnlInputHeader.SuspendLayout()
        Me.pnlOutputHeader.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        CType(Me.nudSetPointBaseInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSetPointOffsetInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConfiguration.SuspendLayout()
        CType(Me.nudSetPointStepRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSetPointRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSetPointAfterReset, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tlp.Controls.Add(Me.pnlInputHeader, 0, 3)
        Me.tlp.Controls.Add(Me.pnlOutputHeader, 0, 5)
        Me.tlp.Controls.Add(Me.pnlInput, 0, 4)
        Me.tlp.Controls.Add(Me.pnlConfiguration, 0, 2)
        Me.tlp.Controls.Add(Me.pnlOutput, 0, 6)
        Me.tlp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp.Location = New System.Drawing.Point(0, 0)
        Me.tlp.Name = "tlp"
        Me.tlp.RowCount = 7
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 240.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.tlp.Size = New System.Drawing.Size(650, 710)
        Me.tlp.TabIndex = 0
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlHeader.Controls.Add(Me.lblHeaderStp)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHeader.Location = New System.Drawing.Point(3, 3)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(644, 34)
        Me.pnlHeader.TabIndex = 0
        '
        'lblHeaderStp
        '
        Me.lblHeaderStp.AutoSize = True
        Me.lblHeaderStp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderStp.Location = New System.Drawing.Point(3, 10)
        Me.lblHeaderStp.Name = "lblHeaderStp"
        Me.lblHeaderStp.Padding = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.lblHeaderStp.Size = New System.Drawing.Size(80, 16)
        Me.lblHeaderStp.TabIndex = 0
        Me.lblHeaderStp.Text = "+Sollwert"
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
        Me.pnlInputHeader.Location = New System.Drawing.Point(3, 318)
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
        Me.lblInputHeader.Size = New System.Drawing.Size(144, 21)
        Me.lblInputHeader.TabIndex = 2
        Me.lblInputHeader.Text = "++Eingangsregister"
        '
        'pnlOutputHeader
        '
        Me.pnlOutputHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlOutputHeader.Controls.Add(Me.lblOutputHeader)
        Me.pnlOutputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutputHeader.Location = New System.Drawing.Point(3, 463)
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
        Me.lblOutputHeader.Size = New System.Drawing.Size(151, 21)
        Me.lblOutputHeader.TabIndex = 3
        Me.lblOutputHeader.Text = "++Ausgangsregister"
        '
        'pnlInput
        '
        Me.pnlInput.Controls.Add(Me.nudSetPointBaseInput)
        Me.pnlInput.Controls.Add(Me.nudSetPointOffsetInput)
        Me.pnlInput.Controls.Add(Me.lblSetPointBaseInput)
        Me.pnlInput.Controls.Add(Me.lblSetPointOffsetInput)
        Me.pnlInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInput.Location = New System.Drawing.Point(3, 353)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(644, 104)
        Me.pnlInput.TabIndex = 4
        '
        'nudSetPointBaseInput
        '
        Me.nudSetPointBaseInput.BackColor = System.Drawing.Color.White
        Me.nudSetPointBaseInput.DecimalPlaces = 1
        Me.nudSetPointBaseInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSetPointBaseInput.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudSetPointBaseInput.Location = New System.Drawing.Point(202, 36)
        Me.nudSetPointBaseInput.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudSetPointBaseInput.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudSetPointBaseInput.Name = "nudSetPointBaseInput"
        Me.nudSetPointBaseInput.Size = New System.Drawing.Size(65, 21)
        Me.nudSetPointBaseInput.TabIndex = 17
        Me.nudSetPointBaseInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSetPointBaseInput.Value = New Decimal(New Integer() {1, 0, 0, -2147483648})
        '
        'nudSetPointOffsetInput
        '
        Me.nudSetPointOffsetInput.DecimalPlaces = 1
        Me.nudSetPointOffsetInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudSetPointOffsetInput.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudSetPointOffsetInput.Location = New System.Drawing.Point(202, 10)
        Me.nudSetPointOffsetInput.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.nudSetPointOffsetInput.Minimum = New Decimal(New Integer() {150, 0, 0, -2147483648})
        Me.nudSetPointOffsetInput.Name = "nudSetPointOffsetInput"
        Me.nudSetPointOffsetInput.Size = New System.Drawing.Size(65, 21)
        Me.nudSetPointOffsetInput.TabIndex = 16
        Me.nudSetPointOffsetInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSetPointBaseInput
        '
        Me.lblSetPointBaseInput.AutoSize = True
        Me.lblSetPointBaseInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetPointBaseInput.Location = New System.Drawing.Point(10, 38)
        Me.lblSetPointBaseInput.Name = "lblSetPointBaseInput"
        Me.lblSetPointBaseInput.Size = New System.Drawing.Size(111, 13)
        Me.lblSetPointBaseInput.TabIndex = 16
        Me.lblSetPointBaseInput.Text = "Vorgabe Basissollwert"
        '
        'lblSetPointOffsetInput
        '
        Me.lblSetPointOffsetInput.AutoSize = True
        Me.lblSetPointOffsetInput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetPointOffsetInput.Location = New System.Drawing.Point(10, 12)
        Me.lblSetPointOffsetInput.Name = "lblSetPointOffsetInput"
        Me.lblSetPointOffsetInput.Size = New System.Drawing.Size(117, 13)
        Me.lblSetPointOffsetInput.TabIndex = 14
        Me.lblSetPointOffsetInput.Text = "Vorgabe Sollwertoffset"
        '
        'pnlConfiguration
        '
        Me.pnlConfiguration.Controls.Add(Me.cbSetOffsetBehaviour)
        Me.pnlConfiguration.Controls.Add(Me.lblSetOffsetBehaviour)
        Me.pnlConfiguration.Controls.Add(Me.nudSetPointStepRange)
        Me.pnlConfiguration.Controls.Add(Me.lblSetPointStepRange)
        Me.pnlConfiguration.Controls.Add(Me.nudSetPointRange)
        Me.pnlConfiguration.Controls.Add(Me.lblSetPointRange)
        Me.pnlConfiguration.Controls.Add(Me.lblSetPointAfterReset)
        Me.pnlConfiguration.Controls.Add(Me.nudSetPointAfterReset)
        Me.pnlConfiguration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfiguration.Location = New System.Drawing.Point(3, 78)
        Me.pnlConfiguration.Name = "pnlConfiguration"
        Me.pnlConfiguration.Size = New System.Drawing.Size(644, 234)
        Me.pnlConfiguration.TabIndex = 5
        '
        'cbSetOffsetBehaviour
        '
        Me.cbSetOffsetBehaviour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSetOffsetBehaviour.FormattingEnabled = True
        Me.cbSetOffsetBehaviour.Items.AddRange(New Object() {"Wert behalten", "Wert zurücksetzen", "Speichern und wiederherstellen"})
        Me.cbSetOffsetBehaviour.Location = New System.Drawing.Point(236, 103)
        Me.cbSetOffsetBehaviour.Name = "cbSetOffsetBehaviour"
        Me.cbSetOffsetBehaviour.Size = New System.Drawing.Size(195, 21)
        Me.cbSetOffsetBehaviour.TabIndex = 125
        '
        'lblSetOffsetBehaviour
        '
        Me.lblSetOffsetBehaviour.AutoSize = True
        Me.lblSetOffsetBehaviour.Location = New System.Drawing.Point(10, 106)
        Me.lblSetOffsetBehaviour.Name = "lblSetOffsetBehaviour"
        Me.lblSetOffsetBehaviour.Size = New System.Drawing.Size(220, 13)
        Me.lblSetOffsetBehaviour.TabIndex = 16
        Me.lblSetOffsetBehaviour.Text = "Verhalten Sollwert-Offset bei Präsenzwechsel"
        '
        'nudSetPointStepRange
        '
        Me.nudSetPointStepRange.DecimalPlaces = 1
        Me.nudSetPointStepRange.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudSetPointStepRange.Location = New System.Drawing.Point(166, 65)
        Me.nudSetPointStepRange.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudSetPointStepRange.Name = "nudSetPointStepRange"
        Me.nudSetPointStepRange.Size = New System.Drawing.Size(65, 20)
        Me.nudSetPointStepRange.TabIndex = 15
        Me.nudSetPointStepRange.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSetPointStepRange.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'lblSetPointStepRange
        '
        Me.lblSetPointStepRange.AutoSize = True
        Me.lblSetPointStepRange.Location = New System.Drawing.Point(10, 67)
        Me.lblSetPointStepRange.Name = "lblSetPointStepRange"
        Me.lblSetPointStepRange.Size = New System.Drawing.Size(106, 13)
        Me.lblSetPointStepRange.TabIndex = 14
        Me.lblSetPointStepRange.Text = "Sollwert-Sprungweite"
        '
        'nudSetPointRange
        '
        Me.nudSetPointRange.DecimalPlaces = 1
        Me.nudSetPointRange.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudSetPointRange.Location = New System.Drawing.Point(166, 38)
        Me.nudSetPointRange.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudSetPointRange.Name = "nudSetPointRange"
        Me.nudSetPointRange.Size = New System.Drawing.Size(65, 20)
        Me.nudSetPointRange.TabIndex = 13
        Me.nudSetPointRange.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSetPointRange.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblSetPointRange
        '
        Me.lblSetPointRange.AutoSize = True
        Me.lblSetPointRange.Location = New System.Drawing.Point(10, 40)
        Me.lblSetPointRange.Name = "lblSetPointRange"
        Me.lblSetPointRange.Size = New System.Drawing.Size(133, 13)
        Me.lblSetPointRange.TabIndex = 12
        Me.lblSetPointRange.Text = "Sollwert-Verstellbereich +/-"
        '
        'lblSetPointAfterReset
        '
        Me.lblSetPointAfterReset.AutoSize = True
        Me.lblSetPointAfterReset.Location = New System.Drawing.Point(10, 14)
        Me.lblSetPointAfterReset.Name = "lblSetPointAfterReset"
        Me.lblSetPointAfterReset.Size = New System.Drawing.Size(102, 13)
        Me.lblSetPointAfterReset.TabIndex = 11
        Me.lblSetPointAfterReset.Text = "Sollwert nach Reset"
        '
        'nudSetPointAfterReset
        '
        Me.nudSetPointAfterReset.DecimalPlaces = 1
        Me.nudSetPointAfterReset.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudSetPointAfterReset.Location = New System.Drawing.Point(166, 12)
        Me.nudSetPointAfterReset.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudSetPointAfterReset.Name = "nudSetPointAfterReset"
        Me.nudSetPointAfterReset.Size = New System.Drawing.Size(65, 20)
        Me.nudSetPointAfterReset.TabIndex = 10
        Me.nudSetPointAfterReset.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudSetPointAfterReset.Value = New Decimal(New Integer() {21, 0, 0, 0})
        '
        'pnlOutput
        '
        Me.pnlOutput.Controls.Add(Me.lblSetPointCoolValue)
        Me.pnlOutput.Controls.Add(Me.lblSetPointCoolText)
        Me.pnlOutput.Controls.Add(Me.lblSetPointOffsetValue)
        Me.pnlOutput.Controls.Add(Me.lblSetPointHeatValue)
        Me.pnlOutput.Controls.Add(Me.lblSetPointOffsetText)
        Me.pnlOutput.Controls.Add(Me.lblSetPointHeatText)
        Me.pnlOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutput.Location = New System.Drawing.Point(3, 498)
        Me.pnlOutput.Name = "pnlOutput"
        Me.pnlOutput.Size = New System.Drawing.Size(644, 209)
        Me.pnlOutput.TabIndex = 6
        '
        'lblSetPointCoolValue
        '
        Me.lblSetPointCoolValue.AutoSize = True
        Me.lblSetPointCoolValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSetPointCoolValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSetPointCoolValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetPointCoolValue.Location = New System.Drawing.Point(222, 42)
        Me.lblSetPointCoolValue.MaximumSize = New System.Drawing.Size(66, 15)
        Me.lblSetPointCoolValue.MinimumSize = New System.Drawing.Size(50, 20)
        Me.lblSetPointCoolValue.Name = "lblSetPointCoolValue"
        Me.lblSetPointCoolValue.Size = New System.Drawing.Size(50, 20)
        Me.lblSetPointCoolValue.TabIndex = 85
        Me.lblSetPointCoolValue.Text = "0"
        Me.lblSetPointCoolValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSetPointCoolText
        '
        Me.lblSetPointCoolText.AutoSize = True
        Me.lblSetPointCoolText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetPointCoolText.Location = New System.Drawing.Point(10, 45)
        Me.lblSetPointCoolText.Name = "lblSetPointCoolText"
        Me.lblSetPointCoolText.Size = New System.Drawing.Size(80, 13)
        Me.lblSetPointCoolText.TabIndex = 84
        Me.lblSetPointCoolText.Text = "Sollwert Kühlen"
        '
        'lblSetPointOffsetValue
        '
        Me.lblSetPointOffsetValue.AutoSize = True
        Me.lblSetPointOffsetValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSetPointOffsetValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSetPointOffsetValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetPointOffsetValue.Location = New System.Drawing.Point(500, 12)
        Me.lblSetPointOffsetValue.MaximumSize = New System.Drawing.Size(66, 15)
        Me.lblSetPointOffsetValue.MinimumSize = New System.Drawing.Size(50, 20)
        Me.lblSetPointOffsetValue.Name = "lblSetPointOffsetValue"
        Me.lblSetPointOffsetValue.Size = New System.Drawing.Size(50, 20)
        Me.lblSetPointOffsetValue.TabIndex = 83
        Me.lblSetPointOffsetValue.Text = "0"
        Me.lblSetPointOffsetValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSetPointHeatValue
        '
        Me.lblSetPointHeatValue.AutoSize = True
        Me.lblSetPointHeatValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSetPointHeatValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSetPointHeatValue.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetPointHeatValue.Location = New System.Drawing.Point(222, 12)
        Me.lblSetPointHeatValue.MaximumSize = New System.Drawing.Size(66, 15)
        Me.lblSetPointHeatValue.MinimumSize = New System.Drawing.Size(50, 20)
        Me.lblSetPointHeatValue.Name = "lblSetPointHeatValue"
        Me.lblSetPointHeatValue.Size = New System.Drawing.Size(50, 20)
        Me.lblSetPointHeatValue.TabIndex = 82
        Me.lblSetPointHeatValue.Text = "0"
        Me.lblSetPointHeatValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSetPointOffsetText
        '
        Me.lblSetPointOffsetText.AutoSize = True
        Me.lblSetPointOffsetText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetPointOffsetText.Location = New System.Drawing.Point(346, 15)
        Me.lblSetPointOffsetText.Name = "lblSetPointOffsetText"
        Me.lblSetPointOffsetText.Size = New System.Drawing.Size(79, 13)
        Me.lblSetPointOffsetText.TabIndex = 12
        Me.lblSetPointOffsetText.Text = "Sollwert Offset"
        '
        'lblSetPointHeatText
        '
        Me.lblSetPointHeatText.AutoSize = True
        Me.lblSetPointHeatText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetPointHeatText.Location = New System.Drawing.Point(10, 15)
        Me.lblSetPointHeatText.Name = "lblSetPointHeatText"
        Me.lblSetPointHeatText.Size = New System.Drawing.Size(80, 13)
        Me.lblSetPointHeatText.TabIndex = 10
        Me.lblSetPointHeatText.Text = "Sollwert Heizen"
        '
        'uctlSetpoint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlp)
        Me.Name = "uctlSetpoint"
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
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        CType(Me.nudSetPointBaseInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSetPointOffsetInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConfiguration.ResumeLayout(False)
        Me.pnlConfiguration.PerformLayout()
        CType(Me.nudSetPointStepRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSetPointRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSetPointAfterReset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOutput.ResumeLayout(False)
        Me.pnlOutput.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlp As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblHeaderStp As System.Windows.Forms.Label
    Friend WithEvents pnlConfigurationHeader As System.Windows.Forms.Panel
    Friend WithEvents lblConfigurationHeader As System.Windows.Forms.Label
    Friend WithEvents pnlInputHeader As System.Windows.Forms.Panel
    Friend WithEvents lblInputHeader As System.Windows.Forms.Label
    Friend WithEvents pnlOutputHeader As System.Windows.Forms.Panel
    Friend WithEvents lblOutputHeader As System.Windows.Forms.Label
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents pnlConfiguration As System.Windows.Forms.Panel
    Friend WithEvents pnlOutput As System.Windows.Forms.Panel
    Friend WithEvents lblSetPointHeatText As System.Windows.Forms.Label
    Friend WithEvents lblSetPointOffsetText As System.Windows.Forms.Label
    Friend WithEvents lblSetPointBaseInput As System.Windows.Forms.Label
    Friend WithEvents lblSetPointOffsetInput As System.Windows.Forms.Label
    Friend WithEvents nudSetPointBaseInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSetPointOffsetInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSetPointOffsetValue As System.Windows.Forms.Label
    Friend WithEvents lblSetPointHeatValue As System.Windows.Forms.Label
    Friend WithEvents nudSetPointStepRange As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSetPointStepRange As System.Windows.Forms.Label
    Friend WithEvents nudSetPointRange As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSetPointRange As System.Windows.Forms.Label
    Friend WithEvents lblSetPointAfterReset As System.Windows.Forms.Label
    Friend WithEvents nudSetPointAfterReset As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSetPointCoolValue As System.Windows.Forms.Label
    Friend WithEvents lblSetPointCoolText As System.Windows.Forms.Label
    Friend WithEvents lblSetOffsetBehaviour As System.Windows.Forms.Label
    Friend WithEvents cbSetOffsetBehaviour As System.Windows.Forms.ComboBox
End Class
