<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctlTimeChannel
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
        Me.pnlConfiguration = New System.Windows.Forms.Panel
        Me.btnResetPeriod4 = New System.Windows.Forms.Button
        Me.btnResetPeriod3 = New System.Windows.Forms.Button
        Me.btnResetPeriod2 = New System.Windows.Forms.Button
        Me.btnResetPeriod1 = New System.Windows.Forms.Button
        Me.btnResetAllPeriods = New System.Windows.Forms.Button
        Me.txtTimeChannelText = New System.Windows.Forms.TextBox
        Me.txtEcoModePeriod4 = New System.Windows.Forms.TextBox
        Me.txtEcoModePeriod3 = New System.Windows.Forms.TextBox
        Me.txtEcoModePeriod2 = New System.Windows.Forms.TextBox
        Me.txtEcoModePeriod1 = New System.Windows.Forms.TextBox
        Me.lblHeaderPeriods = New System.Windows.Forms.Label
        Me.lblTimeChannelToDay = New System.Windows.Forms.Label
        Me.cbTimeChannelToDay = New System.Windows.Forms.ComboBox
        Me.lblTimeChannelFromDay = New System.Windows.Forms.Label
        Me.cbTimeChannelFromDay = New System.Windows.Forms.ComboBox
        Me.cbxTimeChannelWorkingWeek = New System.Windows.Forms.CheckBox
        Me.cbxTimeChannelWeek = New System.Windows.Forms.CheckBox
        Me.lblTimeChannel1Period4 = New System.Windows.Forms.Label
        Me.cbxEcoModePeriod4 = New System.Windows.Forms.CheckBox
        Me.nudSetPointPeriod4 = New System.Windows.Forms.NumericUpDown
        Me.cbFanStagePeriod4 = New System.Windows.Forms.ComboBox
        Me.nudStartMinutePeriod4 = New System.Windows.Forms.NumericUpDown
        Me.nudStartHourPeriod4 = New System.Windows.Forms.NumericUpDown
        Me.lbl4 = New System.Windows.Forms.Label
        Me.lblTimeChannel1Period3 = New System.Windows.Forms.Label
        Me.cbxEcoModePeriod3 = New System.Windows.Forms.CheckBox
        Me.nudSetPointPeriod3 = New System.Windows.Forms.NumericUpDown
        Me.cbFanStagePeriod3 = New System.Windows.Forms.ComboBox
        Me.nudStartMinutePeriod3 = New System.Windows.Forms.NumericUpDown
        Me.nudStartHourPeriod3 = New System.Windows.Forms.NumericUpDown
        Me.lbl3 = New System.Windows.Forms.Label
        Me.lblTimeChannel1Period2 = New System.Windows.Forms.Label
        Me.cbxEcoModePeriod2 = New System.Windows.Forms.CheckBox
        Me.nudSetPointPeriod2 = New System.Windows.Forms.NumericUpDown
        Me.cbFanStagePeriod2 = New System.Windows.Forms.ComboBox
        Me.nudStartMinutePeriod2 = New System.Windows.Forms.NumericUpDown
        Me.nudStartHourPeriod2 = New System.Windows.Forms.NumericUpDown
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lblTimeChannel1Period1 = New System.Windows.Forms.Label
        Me.cbxEcoModePeriod1 = New System.Windows.Forms.CheckBox
        Me.lblHeaderEcoMode = New System.Windows.Forms.Label
        Me.nudSetPointPeriod1 = New System.Windows.Forms.NumericUpDown
        Me.lblHeaderSetpoint = New System.Windows.Forms.Label
        Me.cbFanStagePeriod1 = New System.Windows.Forms.ComboBox
        Me.lblHeaderFanStage = New System.Windows.Forms.Label
        Me.nudStartMinutePeriod1 = New System.Windows.Forms.NumericUpDown
        Me.nudStartHourPeriod1 = New System.Windows.Forms.NumericUpDown
        Me.lblHeaderStartTime = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lblHeaderWeekDayMask = New System.Windows.Forms.Label
        Me.pnlConfigurationHeader = New System.Windows.Forms.Panel
        Me.lblConfigurationHeader = New System.Windows.Forms.Label
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.lblHeaderIndex = New System.Windows.Forms.Label
        Me.lblHeaderTc = New System.Windows.Forms.Label
        Me.tlp.SuspendLayout()
        Me.pnlConfiguration.SuspendLayout()
        CType(Me.nudSetPointPeriod4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartMinutePeriod4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartHourPeriod4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSetPointPeriod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartMinutePeriod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartHourPeriod3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSetPointPeriod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartMinutePeriod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartHourPeriod2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSetPointPeriod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartMinutePeriod1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStartHourPeriod1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConfigurationHeader.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlp
        '
        Me.tlp.ColumnCount = 1
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp.Controls.Add(Me.pnlConfiguration, 0, 2)
        Me.tlp.Controls.Add(Me.pnlConfigurationHeader, 0, 1)
        Me.tlp.Controls.Add(Me.pnlHeader, 0, 0)
        Me.tlp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.tlp.Location = New System.Drawing.Point(0, 0)
        Me.tlp.Name = "tlp"
        Me.tlp.RowCount = 3
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlp.Size = New System.Drawing.Size(654, 710)
        Me.tlp.TabIndex = 1
        '
        'pnlConfiguration
        '
        Me.pnlConfiguration.Controls.Add(Me.btnResetPeriod4)
        Me.pnlConfiguration.Controls.Add(Me.btnResetPeriod3)
        Me.pnlConfiguration.Controls.Add(Me.btnResetPeriod2)
        Me.pnlConfiguration.Controls.Add(Me.btnResetPeriod1)
        Me.pnlConfiguration.Controls.Add(Me.btnResetAllPeriods)
        Me.pnlConfiguration.Controls.Add(Me.txtTimeChannelText)
        Me.pnlConfiguration.Controls.Add(Me.txtEcoModePeriod4)
        Me.pnlConfiguration.Controls.Add(Me.txtEcoModePeriod3)
        Me.pnlConfiguration.Controls.Add(Me.txtEcoModePeriod2)
        Me.pnlConfiguration.Controls.Add(Me.txtEcoModePeriod1)
        Me.pnlConfiguration.Controls.Add(Me.lblHeaderPeriods)
        Me.pnlConfiguration.Controls.Add(Me.lblTimeChannelToDay)
        Me.pnlConfiguration.Controls.Add(Me.cbTimeChannelToDay)
        Me.pnlConfiguration.Controls.Add(Me.lblTimeChannelFromDay)
        Me.pnlConfiguration.Controls.Add(Me.cbTimeChannelFromDay)
        Me.pnlConfiguration.Controls.Add(Me.cbxTimeChannelWorkingWeek)
        Me.pnlConfiguration.Controls.Add(Me.cbxTimeChannelWeek)
        Me.pnlConfiguration.Controls.Add(Me.lblTimeChannel1Period4)
        Me.pnlConfiguration.Controls.Add(Me.cbxEcoModePeriod4)
        Me.pnlConfiguration.Controls.Add(Me.nudSetPointPeriod4)
        Me.pnlConfiguration.Controls.Add(Me.cbFanStagePeriod4)
        Me.pnlConfiguration.Controls.Add(Me.nudStartMinutePeriod4)
        Me.pnlConfiguration.Controls.Add(Me.nudStartHourPeriod4)
        Me.pnlConfiguration.Controls.Add(Me.lbl4)
        Me.pnlConfiguration.Controls.Add(Me.lblTimeChannel1Period3)
        Me.pnlConfiguration.Controls.Add(Me.cbxEcoModePeriod3)
        Me.pnlConfiguration.Controls.Add(Me.nudSetPointPeriod3)
        Me.pnlConfiguration.Controls.Add(Me.cbFanStagePeriod3)
        Me.pnlConfiguration.Controls.Add(Me.nudStartMinutePeriod3)
        Me.pnlConfiguration.Controls.Add(Me.nudStartHourPeriod3)
        Me.pnlConfiguration.Controls.Add(Me.lbl3)
        Me.pnlConfiguration.Controls.Add(Me.lblTimeChannel1Period2)
        Me.pnlConfiguration.Controls.Add(Me.cbxEcoModePeriod2)
        Me.pnlConfiguration.Controls.Add(Me.nudSetPointPeriod2)
        Me.pnlConfiguration.Controls.Add(Me.cbFanStagePeriod2)
        Me.pnlConfiguration.Controls.Add(Me.nudStartMinutePeriod2)
        Me.pnlConfiguration.Controls.Add(Me.nudStartHourPeriod2)
        Me.pnlConfiguration.Controls.Add(Me.lbl2)
        Me.pnlConfiguration.Controls.Add(Me.lblTimeChannel1Period1)
        Me.pnlConfiguration.Controls.Add(Me.cbxEcoModePeriod1)
        Me.pnlConfiguration.Controls.Add(Me.lblHeaderEcoMode)
        Me.pnlConfiguration.Controls.Add(Me.nudSetPointPeriod1)
        Me.pnlConfiguration.Controls.Add(Me.lblHeaderSetpoint)
        Me.pnlConfiguration.Controls.Add(Me.cbFanStagePeriod1)
        Me.pnlConfiguration.Controls.Add(Me.lblHeaderFanStage)
        Me.pnlConfiguration.Controls.Add(Me.nudStartMinutePeriod1)
        Me.pnlConfiguration.Controls.Add(Me.nudStartHourPeriod1)
        Me.pnlConfiguration.Controls.Add(Me.lblHeaderStartTime)
        Me.pnlConfiguration.Controls.Add(Me.lbl1)
        Me.pnlConfiguration.Controls.Add(Me.lblHeaderWeekDayMask)
        Me.pnlConfiguration.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlConfiguration.Location = New System.Drawing.Point(3, 78)
        Me.pnlConfiguration.Name = "pnlConfiguration"
        Me.pnlConfiguration.Size = New System.Drawing.Size(648, 610)
        Me.pnlConfiguration.TabIndex = 9
        '
        'btnResetPeriod4
        '
        Me.btnResetPeriod4.Location = New System.Drawing.Point(488, 278)
        Me.btnResetPeriod4.Name = "btnResetPeriod4"
        Me.btnResetPeriod4.Size = New System.Drawing.Size(83, 21)
        Me.btnResetPeriod4.TabIndex = 192
        Me.btnResetPeriod4.Text = "Zurücksetzen"
        Me.btnResetPeriod4.UseVisualStyleBackColor = True
        '
        'btnResetPeriod3
        '
        Me.btnResetPeriod3.Location = New System.Drawing.Point(488, 251)
        Me.btnResetPeriod3.Name = "btnResetPeriod3"
        Me.btnResetPeriod3.Size = New System.Drawing.Size(83, 21)
        Me.btnResetPeriod3.TabIndex = 191
        Me.btnResetPeriod3.Text = "Zurücksetzen"
        Me.btnResetPeriod3.UseVisualStyleBackColor = True
        '
        'btnResetPeriod2
        '
        Me.btnResetPeriod2.Location = New System.Drawing.Point(488, 226)
        Me.btnResetPeriod2.Name = "btnResetPeriod2"
        Me.btnResetPeriod2.Size = New System.Drawing.Size(83, 21)
        Me.btnResetPeriod2.TabIndex = 190
        Me.btnResetPeriod2.Text = "Zurücksetzen"
        Me.btnResetPeriod2.UseVisualStyleBackColor = True
        '
        'btnResetPeriod1
        '
        Me.btnResetPeriod1.Location = New System.Drawing.Point(488, 201)
        Me.btnResetPeriod1.Name = "btnResetPeriod1"
        Me.btnResetPeriod1.Size = New System.Drawing.Size(83, 21)
        Me.btnResetPeriod1.TabIndex = 189
        Me.btnResetPeriod1.Text = "Zurücksetzen"
        Me.btnResetPeriod1.UseVisualStyleBackColor = True
        '
        'btnResetAllPeriods
        '
        Me.btnResetAllPeriods.Location = New System.Drawing.Point(53, 334)
        Me.btnResetAllPeriods.Name = "btnResetAllPeriods"
        Me.btnResetAllPeriods.Size = New System.Drawing.Size(101, 36)
        Me.btnResetAllPeriods.TabIndex = 188
        Me.btnResetAllPeriods.Text = "Zeitkanal zurücksetzen"
        Me.btnResetAllPeriods.UseVisualStyleBackColor = True
        '
        'txtTimeChannelText
        '
        Me.txtTimeChannelText.Location = New System.Drawing.Point(129, 63)
        Me.txtTimeChannelText.Name = "txtTimeChannelText"
        Me.txtTimeChannelText.Size = New System.Drawing.Size(103, 21)
        Me.txtTimeChannelText.TabIndex = 187
        Me.txtTimeChannelText.Visible = False
        '
        'txtEcoModePeriod4
        '
        Me.txtEcoModePeriod4.Location = New System.Drawing.Point(437, 279)
        Me.txtEcoModePeriod4.Name = "txtEcoModePeriod4"
        Me.txtEcoModePeriod4.Size = New System.Drawing.Size(20, 21)
        Me.txtEcoModePeriod4.TabIndex = 185
        Me.txtEcoModePeriod4.Visible = False
        '
        'txtEcoModePeriod3
        '
        Me.txtEcoModePeriod3.Location = New System.Drawing.Point(437, 252)
        Me.txtEcoModePeriod3.Name = "txtEcoModePeriod3"
        Me.txtEcoModePeriod3.Size = New System.Drawing.Size(20, 21)
        Me.txtEcoModePeriod3.TabIndex = 184
        Me.txtEcoModePeriod3.Visible = False
        '
        'txtEcoModePeriod2
        '
        Me.txtEcoModePeriod2.Location = New System.Drawing.Point(437, 225)
        Me.txtEcoModePeriod2.Name = "txtEcoModePeriod2"
        Me.txtEcoModePeriod2.Size = New System.Drawing.Size(20, 21)
        Me.txtEcoModePeriod2.TabIndex = 183
        Me.txtEcoModePeriod2.Visible = False
        '
        'txtEcoModePeriod1
        '
        Me.txtEcoModePeriod1.Location = New System.Drawing.Point(437, 200)
        Me.txtEcoModePeriod1.Name = "txtEcoModePeriod1"
        Me.txtEcoModePeriod1.Size = New System.Drawing.Size(20, 21)
        Me.txtEcoModePeriod1.TabIndex = 182
        Me.txtEcoModePeriod1.Visible = False
        '
        'lblHeaderPeriods
        '
        Me.lblHeaderPeriods.AutoSize = True
        Me.lblHeaderPeriods.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderPeriods.Location = New System.Drawing.Point(22, 160)
        Me.lblHeaderPeriods.Name = "lblHeaderPeriods"
        Me.lblHeaderPeriods.Padding = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.lblHeaderPeriods.Size = New System.Drawing.Size(120, 16)
        Me.lblHeaderPeriods.TabIndex = 181
        Me.lblHeaderPeriods.Text = "+++Abschnitte"
        '
        'lblTimeChannelToDay
        '
        Me.lblTimeChannelToDay.AutoSize = True
        Me.lblTimeChannelToDay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeChannelToDay.Location = New System.Drawing.Point(199, 93)
        Me.lblTimeChannelToDay.Name = "lblTimeChannelToDay"
        Me.lblTimeChannelToDay.Size = New System.Drawing.Size(20, 13)
        Me.lblTimeChannelToDay.TabIndex = 180
        Me.lblTimeChannelToDay.Text = "bis"
        '
        'cbTimeChannelToDay
        '
        Me.cbTimeChannelToDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTimeChannelToDay.FormattingEnabled = True
        Me.cbTimeChannelToDay.Items.AddRange(New Object() {"Montag", "Dienstag", "Mittwoch", "Donnerstag", "Freitag", "Samstag", "Sonntag", "---"})
        Me.cbTimeChannelToDay.Location = New System.Drawing.Point(225, 90)
        Me.cbTimeChannelToDay.Name = "cbTimeChannelToDay"
        Me.cbTimeChannelToDay.Size = New System.Drawing.Size(98, 21)
        Me.cbTimeChannelToDay.TabIndex = 179
        '
        'lblTimeChannelFromDay
        '
        Me.lblTimeChannelFromDay.AutoSize = True
        Me.lblTimeChannelFromDay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeChannelFromDay.Location = New System.Drawing.Point(50, 93)
        Me.lblTimeChannelFromDay.Name = "lblTimeChannelFromDay"
        Me.lblTimeChannelFromDay.Size = New System.Drawing.Size(25, 13)
        Me.lblTimeChannelFromDay.TabIndex = 178
        Me.lblTimeChannelFromDay.Text = "von"
        '
        'cbTimeChannelFromDay
        '
        Me.cbTimeChannelFromDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTimeChannelFromDay.FormattingEnabled = True
        Me.cbTimeChannelFromDay.Items.AddRange(New Object() {"Montag", "Dienstag", "Mittwoch", "Donnerstag", "Freitag", "Samstag", "Sonntag", "---"})
        Me.cbTimeChannelFromDay.Location = New System.Drawing.Point(83, 90)
        Me.cbTimeChannelFromDay.Name = "cbTimeChannelFromDay"
        Me.cbTimeChannelFromDay.Size = New System.Drawing.Size(98, 21)
        Me.cbTimeChannelFromDay.TabIndex = 177
        '
        'cbxTimeChannelWorkingWeek
        '
        Me.cbxTimeChannelWorkingWeek.AutoSize = True
        Me.cbxTimeChannelWorkingWeek.Location = New System.Drawing.Point(53, 73)
        Me.cbxTimeChannelWorkingWeek.Name = "cbxTimeChannelWorkingWeek"
        Me.cbxTimeChannelWorkingWeek.Size = New System.Drawing.Size(54, 17)
        Me.cbxTimeChannelWorkingWeek.TabIndex = 176
        Me.cbxTimeChannelWorkingWeek.Text = "Mo-Fr"
        Me.cbxTimeChannelWorkingWeek.UseVisualStyleBackColor = True
        '
        'cbxTimeChannelWeek
        '
        Me.cbxTimeChannelWeek.AutoSize = True
        Me.cbxTimeChannelWeek.Location = New System.Drawing.Point(53, 50)
        Me.cbxTimeChannelWeek.Name = "cbxTimeChannelWeek"
        Me.cbxTimeChannelWeek.Size = New System.Drawing.Size(56, 17)
        Me.cbxTimeChannelWeek.TabIndex = 175
        Me.cbxTimeChannelWeek.Text = "Mo-So"
        Me.cbxTimeChannelWeek.UseVisualStyleBackColor = True
        '
        'lblTimeChannel1Period4
        '
        Me.lblTimeChannel1Period4.AutoSize = True
        Me.lblTimeChannel1Period4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeChannel1Period4.Location = New System.Drawing.Point(50, 287)
        Me.lblTimeChannel1Period4.Name = "lblTimeChannel1Period4"
        Me.lblTimeChannel1Period4.Size = New System.Drawing.Size(61, 13)
        Me.lblTimeChannel1Period4.TabIndex = 108
        Me.lblTimeChannel1Period4.Text = "Abschnitt 4"
        '
        'cbxEcoModePeriod4
        '
        Me.cbxEcoModePeriod4.AutoSize = True
        Me.cbxEcoModePeriod4.Location = New System.Drawing.Point(419, 286)
        Me.cbxEcoModePeriod4.Name = "cbxEcoModePeriod4"
        Me.cbxEcoModePeriod4.Size = New System.Drawing.Size(15, 14)
        Me.cbxEcoModePeriod4.TabIndex = 107
        Me.cbxEcoModePeriod4.UseVisualStyleBackColor = True
        '
        'nudSetPointPeriod4
        '
        Me.nudSetPointPeriod4.DecimalPlaces = 1
        Me.nudSetPointPeriod4.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSetPointPeriod4.Location = New System.Drawing.Point(329, 282)
        Me.nudSetPointPeriod4.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudSetPointPeriod4.Name = "nudSetPointPeriod4"
        Me.nudSetPointPeriod4.Size = New System.Drawing.Size(68, 21)
        Me.nudSetPointPeriod4.TabIndex = 106
        Me.nudSetPointPeriod4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbFanStagePeriod4
        '
        Me.cbFanStagePeriod4.AutoCompleteCustomSource.AddRange(New String() {"AUS", "STUFE 1", "STUFE 2", "STUFE 3 ", "AUTO"})
        Me.cbFanStagePeriod4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanStagePeriod4.FormattingEnabled = True
        Me.cbFanStagePeriod4.Items.AddRange(New Object() {"AUS", "STUFE 1", "STUFE 2", "STUFE 3 ", "AUTO"})
        Me.cbFanStagePeriod4.Location = New System.Drawing.Point(238, 281)
        Me.cbFanStagePeriod4.Name = "cbFanStagePeriod4"
        Me.cbFanStagePeriod4.Size = New System.Drawing.Size(85, 21)
        Me.cbFanStagePeriod4.TabIndex = 105
        '
        'nudStartMinutePeriod4
        '
        Me.nudStartMinutePeriod4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStartMinutePeriod4.Increment = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudStartMinutePeriod4.Location = New System.Drawing.Point(185, 282)
        Me.nudStartMinutePeriod4.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.nudStartMinutePeriod4.Name = "nudStartMinutePeriod4"
        Me.nudStartMinutePeriod4.Size = New System.Drawing.Size(47, 21)
        Me.nudStartMinutePeriod4.TabIndex = 103
        '
        'nudStartHourPeriod4
        '
        Me.nudStartHourPeriod4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStartHourPeriod4.Location = New System.Drawing.Point(129, 282)
        Me.nudStartHourPeriod4.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudStartHourPeriod4.Name = "nudStartHourPeriod4"
        Me.nudStartHourPeriod4.Size = New System.Drawing.Size(47, 21)
        Me.nudStartHourPeriod4.TabIndex = 102
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Location = New System.Drawing.Point(175, 287)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(11, 13)
        Me.lbl4.TabIndex = 104
        Me.lbl4.Text = ":"
        '
        'lblTimeChannel1Period3
        '
        Me.lblTimeChannel1Period3.AutoSize = True
        Me.lblTimeChannel1Period3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeChannel1Period3.Location = New System.Drawing.Point(50, 260)
        Me.lblTimeChannel1Period3.Name = "lblTimeChannel1Period3"
        Me.lblTimeChannel1Period3.Size = New System.Drawing.Size(61, 13)
        Me.lblTimeChannel1Period3.TabIndex = 101
        Me.lblTimeChannel1Period3.Text = "Abschnitt 3"
        '
        'cbxEcoModePeriod3
        '
        Me.cbxEcoModePeriod3.AutoSize = True
        Me.cbxEcoModePeriod3.Location = New System.Drawing.Point(419, 259)
        Me.cbxEcoModePeriod3.Name = "cbxEcoModePeriod3"
        Me.cbxEcoModePeriod3.Size = New System.Drawing.Size(15, 14)
        Me.cbxEcoModePeriod3.TabIndex = 100
        Me.cbxEcoModePeriod3.UseVisualStyleBackColor = True
        '
        'nudSetPointPeriod3
        '
        Me.nudSetPointPeriod3.DecimalPlaces = 1
        Me.nudSetPointPeriod3.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSetPointPeriod3.Location = New System.Drawing.Point(329, 255)
        Me.nudSetPointPeriod3.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudSetPointPeriod3.Name = "nudSetPointPeriod3"
        Me.nudSetPointPeriod3.Size = New System.Drawing.Size(68, 21)
        Me.nudSetPointPeriod3.TabIndex = 99
        Me.nudSetPointPeriod3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbFanStagePeriod3
        '
        Me.cbFanStagePeriod3.AutoCompleteCustomSource.AddRange(New String() {"AUS", "STUFE 1", "STUFE 2", "STUFE 3 ", "AUTO"})
        Me.cbFanStagePeriod3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanStagePeriod3.FormattingEnabled = True
        Me.cbFanStagePeriod3.Items.AddRange(New Object() {"AUS", "STUFE 1", "STUFE 2", "STUFE 3 ", "AUTO"})
        Me.cbFanStagePeriod3.Location = New System.Drawing.Point(238, 254)
        Me.cbFanStagePeriod3.Name = "cbFanStagePeriod3"
        Me.cbFanStagePeriod3.Size = New System.Drawing.Size(85, 21)
        Me.cbFanStagePeriod3.TabIndex = 98
        '
        'nudStartMinutePeriod3
        '
        Me.nudStartMinutePeriod3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStartMinutePeriod3.Increment = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudStartMinutePeriod3.Location = New System.Drawing.Point(185, 255)
        Me.nudStartMinutePeriod3.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.nudStartMinutePeriod3.Name = "nudStartMinutePeriod3"
        Me.nudStartMinutePeriod3.Size = New System.Drawing.Size(47, 21)
        Me.nudStartMinutePeriod3.TabIndex = 96
        '
        'nudStartHourPeriod3
        '
        Me.nudStartHourPeriod3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStartHourPeriod3.Location = New System.Drawing.Point(129, 255)
        Me.nudStartHourPeriod3.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudStartHourPeriod3.Name = "nudStartHourPeriod3"
        Me.nudStartHourPeriod3.Size = New System.Drawing.Size(47, 21)
        Me.nudStartHourPeriod3.TabIndex = 95
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(175, 260)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(11, 13)
        Me.lbl3.TabIndex = 97
        Me.lbl3.Text = ":"
        '
        'lblTimeChannel1Period2
        '
        Me.lblTimeChannel1Period2.AutoSize = True
        Me.lblTimeChannel1Period2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeChannel1Period2.Location = New System.Drawing.Point(50, 233)
        Me.lblTimeChannel1Period2.Name = "lblTimeChannel1Period2"
        Me.lblTimeChannel1Period2.Size = New System.Drawing.Size(61, 13)
        Me.lblTimeChannel1Period2.TabIndex = 94
        Me.lblTimeChannel1Period2.Text = "Abschnitt 2"
        '
        'cbxEcoModePeriod2
        '
        Me.cbxEcoModePeriod2.AutoSize = True
        Me.cbxEcoModePeriod2.Location = New System.Drawing.Point(419, 232)
        Me.cbxEcoModePeriod2.Name = "cbxEcoModePeriod2"
        Me.cbxEcoModePeriod2.Size = New System.Drawing.Size(15, 14)
        Me.cbxEcoModePeriod2.TabIndex = 93
        Me.cbxEcoModePeriod2.UseVisualStyleBackColor = True
        '
        'nudSetPointPeriod2
        '
        Me.nudSetPointPeriod2.DecimalPlaces = 1
        Me.nudSetPointPeriod2.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSetPointPeriod2.Location = New System.Drawing.Point(329, 228)
        Me.nudSetPointPeriod2.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudSetPointPeriod2.Name = "nudSetPointPeriod2"
        Me.nudSetPointPeriod2.Size = New System.Drawing.Size(68, 21)
        Me.nudSetPointPeriod2.TabIndex = 92
        Me.nudSetPointPeriod2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbFanStagePeriod2
        '
        Me.cbFanStagePeriod2.AutoCompleteCustomSource.AddRange(New String() {"AUS", "STUFE 1", "STUFE 2", "STUFE 3 ", "AUTO"})
        Me.cbFanStagePeriod2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanStagePeriod2.FormattingEnabled = True
        Me.cbFanStagePeriod2.Items.AddRange(New Object() {"AUS", "STUFE 1", "STUFE 2", "STUFE 3 ", "AUTO"})
        Me.cbFanStagePeriod2.Location = New System.Drawing.Point(238, 227)
        Me.cbFanStagePeriod2.Name = "cbFanStagePeriod2"
        Me.cbFanStagePeriod2.Size = New System.Drawing.Size(85, 21)
        Me.cbFanStagePeriod2.TabIndex = 91
        '
        'nudStartMinutePeriod2
        '
        Me.nudStartMinutePeriod2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStartMinutePeriod2.Increment = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudStartMinutePeriod2.Location = New System.Drawing.Point(185, 228)
        Me.nudStartMinutePeriod2.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.nudStartMinutePeriod2.Name = "nudStartMinutePeriod2"
        Me.nudStartMinutePeriod2.Size = New System.Drawing.Size(47, 21)
        Me.nudStartMinutePeriod2.TabIndex = 89
        '
        'nudStartHourPeriod2
        '
        Me.nudStartHourPeriod2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStartHourPeriod2.Location = New System.Drawing.Point(129, 228)
        Me.nudStartHourPeriod2.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudStartHourPeriod2.Name = "nudStartHourPeriod2"
        Me.nudStartHourPeriod2.Size = New System.Drawing.Size(47, 21)
        Me.nudStartHourPeriod2.TabIndex = 88
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Location = New System.Drawing.Point(175, 233)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(11, 13)
        Me.lbl2.TabIndex = 90
        Me.lbl2.Text = ":"
        '
        'lblTimeChannel1Period1
        '
        Me.lblTimeChannel1Period1.AutoSize = True
        Me.lblTimeChannel1Period1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeChannel1Period1.Location = New System.Drawing.Point(50, 206)
        Me.lblTimeChannel1Period1.Name = "lblTimeChannel1Period1"
        Me.lblTimeChannel1Period1.Size = New System.Drawing.Size(61, 13)
        Me.lblTimeChannel1Period1.TabIndex = 87
        Me.lblTimeChannel1Period1.Text = "Abschnitt 1"
        '
        'cbxEcoModePeriod1
        '
        Me.cbxEcoModePeriod1.AutoSize = True
        Me.cbxEcoModePeriod1.Location = New System.Drawing.Point(419, 205)
        Me.cbxEcoModePeriod1.Name = "cbxEcoModePeriod1"
        Me.cbxEcoModePeriod1.Size = New System.Drawing.Size(15, 14)
        Me.cbxEcoModePeriod1.TabIndex = 86
        Me.cbxEcoModePeriod1.UseVisualStyleBackColor = True
        '
        'lblHeaderEcoMode
        '
        Me.lblHeaderEcoMode.AutoSize = True
        Me.lblHeaderEcoMode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderEcoMode.Location = New System.Drawing.Point(409, 182)
        Me.lblHeaderEcoMode.Name = "lblHeaderEcoMode"
        Me.lblHeaderEcoMode.Size = New System.Drawing.Size(70, 13)
        Me.lblHeaderEcoMode.TabIndex = 85
        Me.lblHeaderEcoMode.Text = "ECO-Modus"
        '
        'nudSetPointPeriod1
        '
        Me.nudSetPointPeriod1.DecimalPlaces = 1
        Me.nudSetPointPeriod1.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSetPointPeriod1.Location = New System.Drawing.Point(329, 201)
        Me.nudSetPointPeriod1.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudSetPointPeriod1.Name = "nudSetPointPeriod1"
        Me.nudSetPointPeriod1.Size = New System.Drawing.Size(68, 21)
        Me.nudSetPointPeriod1.TabIndex = 84
        Me.nudSetPointPeriod1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHeaderSetpoint
        '
        Me.lblHeaderSetpoint.AutoSize = True
        Me.lblHeaderSetpoint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderSetpoint.Location = New System.Drawing.Point(329, 182)
        Me.lblHeaderSetpoint.Name = "lblHeaderSetpoint"
        Me.lblHeaderSetpoint.Size = New System.Drawing.Size(75, 13)
        Me.lblHeaderSetpoint.TabIndex = 83
        Me.lblHeaderSetpoint.Text = "Temperatur"
        '
        'cbFanStagePeriod1
        '
        Me.cbFanStagePeriod1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanStagePeriod1.FormattingEnabled = True
        Me.cbFanStagePeriod1.Items.AddRange(New Object() {"AUS", "STUFE 1", "STUFE 2", "STUFE 3 ", "AUTO"})
        Me.cbFanStagePeriod1.Location = New System.Drawing.Point(238, 200)
        Me.cbFanStagePeriod1.Name = "cbFanStagePeriod1"
        Me.cbFanStagePeriod1.Size = New System.Drawing.Size(85, 21)
        Me.cbFanStagePeriod1.TabIndex = 81
        '
        'lblHeaderFanStage
        '
        Me.lblHeaderFanStage.AutoSize = True
        Me.lblHeaderFanStage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderFanStage.Location = New System.Drawing.Point(238, 181)
        Me.lblHeaderFanStage.Name = "lblHeaderFanStage"
        Me.lblHeaderFanStage.Size = New System.Drawing.Size(70, 13)
        Me.lblHeaderFanStage.TabIndex = 82
        Me.lblHeaderFanStage.Text = "Lüfterstufe"
        '
        'nudStartMinutePeriod1
        '
        Me.nudStartMinutePeriod1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStartMinutePeriod1.Increment = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudStartMinutePeriod1.Location = New System.Drawing.Point(185, 201)
        Me.nudStartMinutePeriod1.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.nudStartMinutePeriod1.Name = "nudStartMinutePeriod1"
        Me.nudStartMinutePeriod1.Size = New System.Drawing.Size(47, 21)
        Me.nudStartMinutePeriod1.TabIndex = 42
        '
        'nudStartHourPeriod1
        '
        Me.nudStartHourPeriod1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStartHourPeriod1.Location = New System.Drawing.Point(129, 201)
        Me.nudStartHourPeriod1.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudStartHourPeriod1.Name = "nudStartHourPeriod1"
        Me.nudStartHourPeriod1.Size = New System.Drawing.Size(47, 21)
        Me.nudStartHourPeriod1.TabIndex = 41
        '
        'lblHeaderStartTime
        '
        Me.lblHeaderStartTime.AutoSize = True
        Me.lblHeaderStartTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderStartTime.Location = New System.Drawing.Point(129, 182)
        Me.lblHeaderStartTime.Name = "lblHeaderStartTime"
        Me.lblHeaderStartTime.Size = New System.Drawing.Size(57, 13)
        Me.lblHeaderStartTime.TabIndex = 40
        Me.lblHeaderStartTime.Text = "Startzeit"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Location = New System.Drawing.Point(175, 206)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(11, 13)
        Me.lbl1.TabIndex = 43
        Me.lbl1.Text = ":"
        '
        'lblHeaderWeekDayMask
        '
        Me.lblHeaderWeekDayMask.AutoSize = True
        Me.lblHeaderWeekDayMask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderWeekDayMask.Location = New System.Drawing.Point(22, 17)
        Me.lblHeaderWeekDayMask.Name = "lblHeaderWeekDayMask"
        Me.lblHeaderWeekDayMask.Padding = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.lblHeaderWeekDayMask.Size = New System.Drawing.Size(171, 16)
        Me.lblHeaderWeekDayMask.TabIndex = 22
        Me.lblHeaderWeekDayMask.Text = "+++Wochentagsmaske"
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
        Me.lblConfigurationHeader.TabIndex = 2
        Me.lblConfigurationHeader.Text = "++Konfigurationsregister"
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlHeader.Controls.Add(Me.lblHeaderIndex)
        Me.pnlHeader.Controls.Add(Me.lblHeaderTc)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHeader.Location = New System.Drawing.Point(3, 3)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(648, 34)
        Me.pnlHeader.TabIndex = 0
        '
        'lblHeaderIndex
        '
        Me.lblHeaderIndex.AutoSize = True
        Me.lblHeaderIndex.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderIndex.Location = New System.Drawing.Point(102, 10)
        Me.lblHeaderIndex.Name = "lblHeaderIndex"
        Me.lblHeaderIndex.Padding = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.lblHeaderIndex.Size = New System.Drawing.Size(52, 16)
        Me.lblHeaderIndex.TabIndex = 3
        Me.lblHeaderIndex.Text = "Index"
        '
        'lblHeaderTc
        '
        Me.lblHeaderTc.AutoSize = True
        Me.lblHeaderTc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderTc.Location = New System.Drawing.Point(3, 10)
        Me.lblHeaderTc.Name = "lblHeaderTc"
        Me.lblHeaderTc.Padding = New System.Windows.Forms.Padding(5, 0, 3, 0)
        Me.lblHeaderTc.Size = New System.Drawing.Size(85, 16)
        Me.lblHeaderTc.TabIndex = 2
        Me.lblHeaderTc.Text = "+Zeitkanal"
        '
        'uctlTimeChannel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tlp)
        Me.Name = "uctlTimeChannel"
        Me.Size = New System.Drawing.Size(654, 710)
        Me.tlp.ResumeLayout(False)
        Me.pnlConfiguration.ResumeLayout(False)
        Me.pnlConfiguration.PerformLayout()
        CType(Me.nudSetPointPeriod4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartMinutePeriod4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartHourPeriod4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSetPointPeriod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartMinutePeriod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartHourPeriod3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSetPointPeriod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartMinutePeriod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartHourPeriod2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSetPointPeriod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartMinutePeriod1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartHourPeriod1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConfigurationHeader.ResumeLayout(False)
        Me.pnlConfigurationHeader.PerformLayout()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlp As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlConfiguration As System.Windows.Forms.Panel
    Friend WithEvents pnlConfigurationHeader As System.Windows.Forms.Panel
    Friend WithEvents lblConfigurationHeader As System.Windows.Forms.Label
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblHeaderTc As System.Windows.Forms.Label
    Friend WithEvents lblHeaderWeekDayMask As System.Windows.Forms.Label
    Friend WithEvents nudStartMinutePeriod1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStartHourPeriod1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHeaderStartTime As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lblHeaderSetpoint As System.Windows.Forms.Label
    Friend WithEvents cbFanStagePeriod1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblHeaderFanStage As System.Windows.Forms.Label
    Friend WithEvents nudSetPointPeriod1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbxTimeChannelWeek As System.Windows.Forms.CheckBox
    Friend WithEvents lblTimeChannel1Period4 As System.Windows.Forms.Label
    Friend WithEvents cbxEcoModePeriod4 As System.Windows.Forms.CheckBox
    Friend WithEvents nudSetPointPeriod4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbFanStagePeriod4 As System.Windows.Forms.ComboBox
    Friend WithEvents nudStartMinutePeriod4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStartHourPeriod4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lblTimeChannel1Period3 As System.Windows.Forms.Label
    Friend WithEvents cbxEcoModePeriod3 As System.Windows.Forms.CheckBox
    Friend WithEvents nudSetPointPeriod3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbFanStagePeriod3 As System.Windows.Forms.ComboBox
    Friend WithEvents nudStartMinutePeriod3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStartHourPeriod3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lblTimeChannel1Period2 As System.Windows.Forms.Label
    Friend WithEvents cbxEcoModePeriod2 As System.Windows.Forms.CheckBox
    Friend WithEvents nudSetPointPeriod2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbFanStagePeriod2 As System.Windows.Forms.ComboBox
    Friend WithEvents nudStartMinutePeriod2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudStartHourPeriod2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lblTimeChannel1Period1 As System.Windows.Forms.Label
    Friend WithEvents cbxEcoModePeriod1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblHeaderEcoMode As System.Windows.Forms.Label
    Friend WithEvents lblHeaderIndex As System.Windows.Forms.Label
    Friend WithEvents lblHeaderPeriods As System.Windows.Forms.Label
    Friend WithEvents lblTimeChannelToDay As System.Windows.Forms.Label
    Friend WithEvents cbTimeChannelToDay As System.Windows.Forms.ComboBox
    Friend WithEvents lblTimeChannelFromDay As System.Windows.Forms.Label
    Friend WithEvents cbTimeChannelFromDay As System.Windows.Forms.ComboBox
    Friend WithEvents cbxTimeChannelWorkingWeek As System.Windows.Forms.CheckBox
    Friend WithEvents txtTimeChannelText As System.Windows.Forms.TextBox
    Friend WithEvents txtEcoModePeriod4 As System.Windows.Forms.TextBox
    Friend WithEvents txtEcoModePeriod3 As System.Windows.Forms.TextBox
    Friend WithEvents txtEcoModePeriod2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEcoModePeriod1 As System.Windows.Forms.TextBox
    Friend WithEvents btnResetPeriod4 As System.Windows.Forms.Button
    Friend WithEvents btnResetPeriod3 As System.Windows.Forms.Button
    Friend WithEvents btnResetPeriod2 As System.Windows.Forms.Button
    Friend WithEvents btnResetPeriod1 As System.Windows.Forms.Button
    Friend WithEvents btnResetAllPeriods As System.Windows.Forms.Button

End Class
