<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctlDisplay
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
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.lblHeaderCom = New System.Windows.Forms.Label
        Me.pnlConfigurationHeader = New System.Windows.Forms.Panel
        Me.lblConfigurationHeader = New System.Windows.Forms.Label
        Me.pnlConfiguration = New System.Windows.Forms.Panel
        Me.cbShowSetpointAdjustment = New System.Windows.Forms.ComboBox
        Me.lblShowSetpointAdjustment = New System.Windows.Forms.Label
        Me.nudBrightnessRing = New System.Windows.Forms.NumericUpDown
        Me.lblBrightnessRing = New System.Windows.Forms.Label
        Me.lblBrightnessLCD = New System.Windows.Forms.Label
        Me.nudBrightnessLCD = New System.Windows.Forms.NumericUpDown
        Me.cbFooterSymbol5 = New System.Windows.Forms.ComboBox
        Me.lblFooterSymbol5 = New System.Windows.Forms.Label
        Me.cbFooterSymbol4 = New System.Windows.Forms.ComboBox
        Me.lblFooterSymbol4 = New System.Windows.Forms.Label
        Me.cbFooterSymbol3 = New System.Windows.Forms.ComboBox
        Me.lblFooterSymbol3 = New System.Windows.Forms.Label
        Me.cbFooterSymbol2 = New System.Windows.Forms.ComboBox
        Me.lblFooterSymbol2 = New System.Windows.Forms.Label
        Me.cbFooterSymbol1 = New System.Windows.Forms.ComboBox
        Me.lblFooterSymbol1 = New System.Windows.Forms.Label
        Me.cbShowMainScreen = New System.Windows.Forms.ComboBox
        Me.lblShowMainScreen = New System.Windows.Forms.Label
        Me.pnlInputHeader = New System.Windows.Forms.Panel
        Me.lblInputHeader = New System.Windows.Forms.Label
        Me.pnlInput = New System.Windows.Forms.Panel
        Me.cbxAlarm = New System.Windows.Forms.CheckBox
        Me.lblAlarm = New System.Windows.Forms.Label
        Me.nudMinute = New System.Windows.Forms.NumericUpDown
        Me.nudHour = New System.Windows.Forms.NumericUpDown
        Me.nudYear = New System.Windows.Forms.NumericUpDown
        Me.lblTime = New System.Windows.Forms.Label
        Me.nudMonth = New System.Windows.Forms.NumericUpDown
        Me.lblDate = New System.Windows.Forms.Label
        Me.nudDay = New System.Windows.Forms.NumericUpDown
        Me.lbl3 = New System.Windows.Forms.Label
        Me.lbl4 = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.pnlOutputHeader = New System.Windows.Forms.Panel
        Me.lblOutputHeader = New System.Windows.Forms.Label
        Me.pnlOutput = New System.Windows.Forms.Panel
        Me.tlp = New System.Windows.Forms.TableLayoutPanel
        Me.pnlHeader.SuspendLayout()
        Me.pnlConfigurationHeader.SuspendLayout()
        Me.pnlConfiguration.SuspendLayout()
        CType(Me.nudBrightnessRing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBrightnessLCD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInputHeader.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        CType(Me.nudMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOutputHeader.SuspendLayout()
        Me.tlp.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlHeader.Controls.Add(Me.lblHeaderCom)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHeader.Location = New System.Drawing.Point(3, 3)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(648, 34)
        Me.pnlHeader.TabIndex = 1
        '
        'lblHeaderCom
        '
        Me.lblHeaderCom.AutoSize = True
        Me.lblHeaderCom.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderCom.Location = New System.Drawing.Point(3, 10)
        Me.lblHeaderCom.Name = "lblHeaderCom"
        Me.lblHeaderCom.Size = New System.Drawing.Size(69, 16)
        Me.lblHeaderCom.TabIndex = 0
        Me.lblHeaderCom.Text = "+ Display"
        '
        'pnlConfigurationHeader
        '
        Me.pnlConfigurationHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlConfigurationHeader.Controls.Add(Me.lblConfigurationHeader)
        Me.pnlConfigurationHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfigurationHeader.Location = New System.Drawing.Point(3, 43)
        Me.pnlConfigurationHeader.Name = "pnlConfigurationHeader"
        Me.pnlConfigurationHeader.Size = New System.Drawing.Size(648, 29)
        Me.pnlConfigurationHeader.TabIndex = 2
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
        Me.pnlConfiguration.Controls.Add(Me.cbShowSetpointAdjustment)
        Me.pnlConfiguration.Controls.Add(Me.lblShowSetpointAdjustment)
        Me.pnlConfiguration.Controls.Add(Me.nudBrightnessRing)
        Me.pnlConfiguration.Controls.Add(Me.lblBrightnessRing)
        Me.pnlConfiguration.Controls.Add(Me.lblBrightnessLCD)
        Me.pnlConfiguration.Controls.Add(Me.nudBrightnessLCD)
        Me.pnlConfiguration.Controls.Add(Me.cbFooterSymbol5)
        Me.pnlConfiguration.Controls.Add(Me.lblFooterSymbol5)
        Me.pnlConfiguration.Controls.Add(Me.cbFooterSymbol4)
        Me.pnlConfiguration.Controls.Add(Me.lblFooterSymbol4)
        Me.pnlConfiguration.Controls.Add(Me.cbFooterSymbol3)
        Me.pnlConfiguration.Controls.Add(Me.lblFooterSymbol3)
        Me.pnlConfiguration.Controls.Add(Me.cbFooterSymbol2)
        Me.pnlConfiguration.Controls.Add(Me.lblFooterSymbol2)
        Me.pnlConfiguration.Controls.Add(Me.cbFooterSymbol1)
        Me.pnlConfiguration.Controls.Add(Me.lblFooterSymbol1)
        Me.pnlConfiguration.Controls.Add(Me.cbShowMainScreen)
        Me.pnlConfiguration.Controls.Add(Me.lblShowMainScreen)
        Me.pnlConfiguration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfiguration.Location = New System.Drawing.Point(3, 78)
        Me.pnlConfiguration.Name = "pnlConfiguration"
        Me.pnlConfiguration.Size = New System.Drawing.Size(648, 334)
        Me.pnlConfiguration.TabIndex = 3
        '
        'cbShowSetpointAdjustment
        '
        Me.cbShowSetpointAdjustment.AutoCompleteCustomSource.AddRange(New String() {"Raumtemperatur", "Sollwert"})
        Me.cbShowSetpointAdjustment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShowSetpointAdjustment.FormattingEnabled = True
        Me.cbShowSetpointAdjustment.Items.AddRange(New Object() {"Sollwert relativ", "Sollwert absolut", "Sollwert Stufen"})
        Me.cbShowSetpointAdjustment.Location = New System.Drawing.Point(183, 42)
        Me.cbShowSetpointAdjustment.Name = "cbShowSetpointAdjustment"
        Me.cbShowSetpointAdjustment.Size = New System.Drawing.Size(129, 21)
        Me.cbShowSetpointAdjustment.TabIndex = 103
        '
        'lblShowSetpointAdjustment
        '
        Me.lblShowSetpointAdjustment.AutoSize = True
        Me.lblShowSetpointAdjustment.Location = New System.Drawing.Point(23, 45)
        Me.lblShowSetpointAdjustment.Name = "lblShowSetpointAdjustment"
        Me.lblShowSetpointAdjustment.Size = New System.Drawing.Size(133, 13)
        Me.lblShowSetpointAdjustment.TabIndex = 102
        Me.lblShowSetpointAdjustment.Text = "AnzeigeSollwertverstellung"
        '
        'nudBrightnessRing
        '
        Me.nudBrightnessRing.Location = New System.Drawing.Point(546, 13)
        Me.nudBrightnessRing.Name = "nudBrightnessRing"
        Me.nudBrightnessRing.Size = New System.Drawing.Size(78, 20)
        Me.nudBrightnessRing.TabIndex = 101
        Me.nudBrightnessRing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudBrightnessRing.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'lblBrightnessRing
        '
        Me.lblBrightnessRing.AutoSize = True
        Me.lblBrightnessRing.Location = New System.Drawing.Point(386, 15)
        Me.lblBrightnessRing.Name = "lblBrightnessRing"
        Me.lblBrightnessRing.Size = New System.Drawing.Size(138, 13)
        Me.lblBrightnessRing.TabIndex = 100
        Me.lblBrightnessRing.Text = "Helligkeit Ring Beleuchtung"
        '
        'lblBrightnessLCD
        '
        Me.lblBrightnessLCD.AutoSize = True
        Me.lblBrightnessLCD.Location = New System.Drawing.Point(386, 42)
        Me.lblBrightnessLCD.Name = "lblBrightnessLCD"
        Me.lblBrightnessLCD.Size = New System.Drawing.Size(132, 13)
        Me.lblBrightnessLCD.TabIndex = 98
        Me.lblBrightnessLCD.Text = "Helligkeit LCD Hintergrund"
        '
        'nudBrightnessLCD
        '
        Me.nudBrightnessLCD.Location = New System.Drawing.Point(546, 41)
        Me.nudBrightnessLCD.Name = "nudBrightnessLCD"
        Me.nudBrightnessLCD.Size = New System.Drawing.Size(78, 20)
        Me.nudBrightnessLCD.TabIndex = 99
        Me.nudBrightnessLCD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudBrightnessLCD.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'cbFooterSymbol5
        '
        Me.cbFooterSymbol5.AutoCompleteCustomSource.AddRange(New String() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterkontakt/Taupunkt", "Lüfterstufe", "Aktiver Abschnitt Zeitkanal"})
        Me.cbFooterSymbol5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFooterSymbol5.FormattingEnabled = True
        Me.cbFooterSymbol5.Items.AddRange(New Object() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterk./Taupunkt", "Lüfterstufe", "Zeitkanal Abschnitt"})
        Me.cbFooterSymbol5.Location = New System.Drawing.Point(183, 199)
        Me.cbFooterSymbol5.Name = "cbFooterSymbol5"
        Me.cbFooterSymbol5.Size = New System.Drawing.Size(129, 21)
        Me.cbFooterSymbol5.TabIndex = 97
        '
        'lblFooterSymbol5
        '
        Me.lblFooterSymbol5.AutoSize = True
        Me.lblFooterSymbol5.Location = New System.Drawing.Point(23, 202)
        Me.lblFooterSymbol5.Name = "lblFooterSymbol5"
        Me.lblFooterSymbol5.Size = New System.Drawing.Size(91, 13)
        Me.lblFooterSymbol5.TabIndex = 96
        Me.lblFooterSymbol5.Text = "Anzeige Symbol 5"
        '
        'cbFooterSymbol4
        '
        Me.cbFooterSymbol4.AutoCompleteCustomSource.AddRange(New String() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterkontakt/Taupunkt", "Lüfterstufe", "Aktiver Abschnitt Zeitkanal"})
        Me.cbFooterSymbol4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFooterSymbol4.FormattingEnabled = True
        Me.cbFooterSymbol4.Items.AddRange(New Object() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterk./Taupunkt", "Lüfterstufe", "Zeitkanal Abschnitt"})
        Me.cbFooterSymbol4.Location = New System.Drawing.Point(183, 174)
        Me.cbFooterSymbol4.Name = "cbFooterSymbol4"
        Me.cbFooterSymbol4.Size = New System.Drawing.Size(129, 21)
        Me.cbFooterSymbol4.TabIndex = 95
        '
        'lblFooterSymbol4
        '
        Me.lblFooterSymbol4.AutoSize = True
        Me.lblFooterSymbol4.Location = New System.Drawing.Point(23, 177)
        Me.lblFooterSymbol4.Name = "lblFooterSymbol4"
        Me.lblFooterSymbol4.Size = New System.Drawing.Size(91, 13)
        Me.lblFooterSymbol4.TabIndex = 94
        Me.lblFooterSymbol4.Text = "Anzeige Symbol 4"
        '
        'cbFooterSymbol3
        '
        Me.cbFooterSymbol3.AutoCompleteCustomSource.AddRange(New String() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterkontakt/Taupunkt", "Lüfterstufe", "Aktiver Abschnitt Zeitkanal"})
        Me.cbFooterSymbol3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFooterSymbol3.FormattingEnabled = True
        Me.cbFooterSymbol3.Items.AddRange(New Object() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterk./Taupunkt", "Lüfterstufe", "Zeitkanal Abschnitt"})
        Me.cbFooterSymbol3.Location = New System.Drawing.Point(183, 149)
        Me.cbFooterSymbol3.Name = "cbFooterSymbol3"
        Me.cbFooterSymbol3.Size = New System.Drawing.Size(129, 21)
        Me.cbFooterSymbol3.TabIndex = 93
        '
        'lblFooterSymbol3
        '
        Me.lblFooterSymbol3.AutoSize = True
        Me.lblFooterSymbol3.Location = New System.Drawing.Point(23, 152)
        Me.lblFooterSymbol3.Name = "lblFooterSymbol3"
        Me.lblFooterSymbol3.Size = New System.Drawing.Size(91, 13)
        Me.lblFooterSymbol3.TabIndex = 92
        Me.lblFooterSymbol3.Text = "Anzeige Symbol 3"
        '
        'cbFooterSymbol2
        '
        Me.cbFooterSymbol2.AutoCompleteCustomSource.AddRange(New String() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterkontakt/Taupunkt", "Lüfterstufe", "Aktiver Abschnitt Zeitkanal"})
        Me.cbFooterSymbol2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFooterSymbol2.FormattingEnabled = True
        Me.cbFooterSymbol2.Items.AddRange(New Object() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterk./Taupunkt", "Lüfterstufe", "Zeitkanal Abschnitt"})
        Me.cbFooterSymbol2.Location = New System.Drawing.Point(183, 122)
        Me.cbFooterSymbol2.Name = "cbFooterSymbol2"
        Me.cbFooterSymbol2.Size = New System.Drawing.Size(129, 21)
        Me.cbFooterSymbol2.TabIndex = 91
        '
        'lblFooterSymbol2
        '
        Me.lblFooterSymbol2.AutoSize = True
        Me.lblFooterSymbol2.Location = New System.Drawing.Point(23, 125)
        Me.lblFooterSymbol2.Name = "lblFooterSymbol2"
        Me.lblFooterSymbol2.Size = New System.Drawing.Size(91, 13)
        Me.lblFooterSymbol2.TabIndex = 90
        Me.lblFooterSymbol2.Text = "Anzeige Symbol 2"
        '
        'cbFooterSymbol1
        '
        Me.cbFooterSymbol1.AutoCompleteCustomSource.AddRange(New String() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterkontakt/Taupunkt", "Lüfterstufe", "Aktiver Abschnitt Zeitkanal"})
        Me.cbFooterSymbol1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFooterSymbol1.FormattingEnabled = True
        Me.cbFooterSymbol1.Items.AddRange(New Object() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterk./Taupunkt", "Lüfterstufe", "Zeitkanal Abschnitt"})
        Me.cbFooterSymbol1.Location = New System.Drawing.Point(183, 95)
        Me.cbFooterSymbol1.Name = "cbFooterSymbol1"
        Me.cbFooterSymbol1.Size = New System.Drawing.Size(129, 21)
        Me.cbFooterSymbol1.TabIndex = 89
        '
        'lblFooterSymbol1
        '
        Me.lblFooterSymbol1.AutoSize = True
        Me.lblFooterSymbol1.Location = New System.Drawing.Point(23, 98)
        Me.lblFooterSymbol1.Name = "lblFooterSymbol1"
        Me.lblFooterSymbol1.Size = New System.Drawing.Size(91, 13)
        Me.lblFooterSymbol1.TabIndex = 88
        Me.lblFooterSymbol1.Text = "Anzeige Symbol 1"
        '
        'cbShowMainScreen
        '
        Me.cbShowMainScreen.AutoCompleteCustomSource.AddRange(New String() {"Raumtemperatur", "Sollwert"})
        Me.cbShowMainScreen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbShowMainScreen.FormattingEnabled = True
        Me.cbShowMainScreen.Items.AddRange(New Object() {"Raumtemperatur", "Sollwert"})
        Me.cbShowMainScreen.Location = New System.Drawing.Point(183, 12)
        Me.cbShowMainScreen.Name = "cbShowMainScreen"
        Me.cbShowMainScreen.Size = New System.Drawing.Size(129, 21)
        Me.cbShowMainScreen.TabIndex = 87
        '
        'lblShowMainScreen
        '
        Me.lblShowMainScreen.AutoSize = True
        Me.lblShowMainScreen.Location = New System.Drawing.Point(23, 15)
        Me.lblShowMainScreen.Name = "lblShowMainScreen"
        Me.lblShowMainScreen.Size = New System.Drawing.Size(123, 13)
        Me.lblShowMainScreen.TabIndex = 86
        Me.lblShowMainScreen.Text = "Anzeige Hauptbildschirm"
        '
        'pnlInputHeader
        '
        Me.pnlInputHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlInputHeader.Controls.Add(Me.lblInputHeader)
        Me.pnlInputHeader.Location = New System.Drawing.Point(3, 418)
        Me.pnlInputHeader.Name = "pnlInputHeader"
        Me.pnlInputHeader.Size = New System.Drawing.Size(648, 29)
        Me.pnlInputHeader.TabIndex = 4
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
        Me.pnlInput.Controls.Add(Me.cbxAlarm)
        Me.pnlInput.Controls.Add(Me.lblAlarm)
        Me.pnlInput.Controls.Add(Me.nudMinute)
        Me.pnlInput.Controls.Add(Me.nudHour)
        Me.pnlInput.Controls.Add(Me.nudYear)
        Me.pnlInput.Controls.Add(Me.lblTime)
        Me.pnlInput.Controls.Add(Me.nudMonth)
        Me.pnlInput.Controls.Add(Me.lblDate)
        Me.pnlInput.Controls.Add(Me.nudDay)
        Me.pnlInput.Controls.Add(Me.lbl3)
        Me.pnlInput.Controls.Add(Me.lbl4)
        Me.pnlInput.Controls.Add(Me.lbl1)
        Me.pnlInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInput.Location = New System.Drawing.Point(3, 453)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(648, 99)
        Me.pnlInput.TabIndex = 5
        '
        'cbxAlarm
        '
        Me.cbxAlarm.AutoSize = True
        Me.cbxAlarm.Location = New System.Drawing.Point(68, 47)
        Me.cbxAlarm.Name = "cbxAlarm"
        Me.cbxAlarm.Size = New System.Drawing.Size(15, 14)
        Me.cbxAlarm.TabIndex = 87
        Me.cbxAlarm.UseVisualStyleBackColor = True
        '
        'lblAlarm
        '
        Me.lblAlarm.AutoSize = True
        Me.lblAlarm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarm.Location = New System.Drawing.Point(19, 48)
        Me.lblAlarm.Name = "lblAlarm"
        Me.lblAlarm.Size = New System.Drawing.Size(34, 13)
        Me.lblAlarm.TabIndex = 67
        Me.lblAlarm.Text = "Alarm"
        '
        'nudMinute
        '
        Me.nudMinute.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMinute.Location = New System.Drawing.Point(140, 11)
        Me.nudMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudMinute.Name = "nudMinute"
        Me.nudMinute.Size = New System.Drawing.Size(44, 21)
        Me.nudMinute.TabIndex = 22
        '
        'nudHour
        '
        Me.nudHour.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudHour.Location = New System.Drawing.Point(68, 11)
        Me.nudHour.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudHour.Name = "nudHour"
        Me.nudHour.Size = New System.Drawing.Size(44, 21)
        Me.nudHour.TabIndex = 21
        '
        'nudYear
        '
        Me.nudYear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudYear.Location = New System.Drawing.Point(563, 11)
        Me.nudYear.Maximum = New Decimal(New Integer() {2099, 0, 0, 0})
        Me.nudYear.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.nudYear.Name = "nudYear"
        Me.nudYear.Size = New System.Drawing.Size(62, 21)
        Me.nudYear.TabIndex = 26
        Me.nudYear.Value = New Decimal(New Integer() {2016, 0, 0, 0})
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(19, 15)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(41, 13)
        Me.lblTime.TabIndex = 5
        Me.lblTime.Text = "Uhrzeit"
        '
        'nudMonth
        '
        Me.nudMonth.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMonth.Location = New System.Drawing.Point(495, 11)
        Me.nudMonth.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMonth.Name = "nudMonth"
        Me.nudMonth.Size = New System.Drawing.Size(44, 21)
        Me.nudMonth.TabIndex = 25
        Me.nudMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(376, 15)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(38, 13)
        Me.lblDate.TabIndex = 33
        Me.lblDate.Text = "Datum"
        '
        'nudDay
        '
        Me.nudDay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDay.Location = New System.Drawing.Point(423, 11)
        Me.nudDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDay.Name = "nudDay"
        Me.nudDay.Size = New System.Drawing.Size(44, 21)
        Me.nudDay.TabIndex = 24
        Me.nudDay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(474, 15)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(11, 13)
        Me.lbl3.TabIndex = 35
        Me.lbl3.Text = "."
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Location = New System.Drawing.Point(546, 15)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(11, 13)
        Me.lbl4.TabIndex = 36
        Me.lbl4.Text = "."
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(119, 15)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(11, 13)
        Me.lbl1.TabIndex = 39
        Me.lbl1.Text = ":"
        '
        'pnlOutputHeader
        '
        Me.pnlOutputHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlOutputHeader.Controls.Add(Me.lblOutputHeader)
        Me.pnlOutputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutputHeader.Location = New System.Drawing.Point(3, 558)
        Me.pnlOutputHeader.Name = "pnlOutputHeader"
        Me.pnlOutputHeader.Size = New System.Drawing.Size(648, 29)
        Me.pnlOutputHeader.TabIndex = 6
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
        Me.pnlOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutput.Location = New System.Drawing.Point(3, 593)
        Me.pnlOutput.Name = "pnlOutput"
        Me.pnlOutput.Size = New System.Drawing.Size(648, 114)
        Me.pnlOutput.TabIndex = 7
        '
        'tlp
        '
        Me.tlp.ColumnCount = 1
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp.Controls.Add(Me.pnlHeader, 0, 0)
        Me.tlp.Controls.Add(Me.pnlOutput, 0, 6)
        Me.tlp.Controls.Add(Me.pnlConfigurationHeader, 0, 1)
        Me.tlp.Controls.Add(Me.pnlOutputHeader, 0, 5)
        Me.tlp.Controls.Add(Me.pnlConfiguration, 0, 2)
        Me.tlp.Controls.Add(Me.pnlInput, 0, 4)
        Me.tlp.Controls.Add(Me.pnlInputHeader, 0, 3)
        Me.tlp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlp.Location = New System.Drawing.Point(0, 0)
        Me.tlp.Name = "tlp"
        Me.tlp.RowCount = 7
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 340.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.tlp.Size = New System.Drawing.Size(654, 710)
        Me.tlp.TabIndex = 8
        '
        'uctlDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlp)
        Me.Name = "uctlDisplay"
        Me.Size = New System.Drawing.Size(654, 710)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.pnlConfigurationHeader.ResumeLayout(False)
        Me.pnlConfigurationHeader.PerformLayout()
        Me.pnlConfiguration.ResumeLayout(False)
        Me.pnlConfiguration.PerformLayout()
        CType(Me.nudBrightnessRing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBrightnessLCD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInputHeader.ResumeLayout(False)
        Me.pnlInputHeader.PerformLayout()
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        CType(Me.nudMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOutputHeader.ResumeLayout(False)
        Me.pnlOutputHeader.PerformLayout()
        Me.tlp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblHeaderCom As System.Windows.Forms.Label
    Friend WithEvents pnlConfigurationHeader As System.Windows.Forms.Panel
    Friend WithEvents lblConfigurationHeader As System.Windows.Forms.Label
    Friend WithEvents pnlConfiguration As System.Windows.Forms.Panel
    Friend WithEvents nudBrightnessRing As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBrightnessRing As System.Windows.Forms.Label
    Friend WithEvents lblBrightnessLCD As System.Windows.Forms.Label
    Friend WithEvents nudBrightnessLCD As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbFooterSymbol5 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFooterSymbol5 As System.Windows.Forms.Label
    Friend WithEvents cbFooterSymbol4 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFooterSymbol4 As System.Windows.Forms.Label
    Friend WithEvents cbFooterSymbol3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFooterSymbol3 As System.Windows.Forms.Label
    Friend WithEvents cbFooterSymbol2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFooterSymbol2 As System.Windows.Forms.Label
    Friend WithEvents cbFooterSymbol1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFooterSymbol1 As System.Windows.Forms.Label
    Friend WithEvents cbShowMainScreen As System.Windows.Forms.ComboBox
    Friend WithEvents lblShowMainScreen As System.Windows.Forms.Label
    Friend WithEvents pnlInputHeader As System.Windows.Forms.Panel
    Friend WithEvents lblInputHeader As System.Windows.Forms.Label
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents cbxAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents lblAlarm As System.Windows.Forms.Label
    Friend WithEvents nudMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudHour As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents nudMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents nudDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents pnlOutputHeader As System.Windows.Forms.Panel
    Friend WithEvents lblOutputHeader As System.Windows.Forms.Label
    Friend WithEvents pnlOutput As System.Windows.Forms.Panel
    Friend WithEvents cbShowSetpointAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents lblShowSetpointAdjustment As System.Windows.Forms.Label
    Friend WithEvents tlp As System.Windows.Forms.TableLayoutPanel

End Class
