<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctlKey
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uctlKey))
        Me.tlp = New System.Windows.Forms.TableLayoutPanel
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.lblHeaderKey = New System.Windows.Forms.Label
        Me.pnlConfigurationHeader = New System.Windows.Forms.Panel
        Me.lblConfigurationHeader = New System.Windows.Forms.Label
        Me.pnlConfiguration = New System.Windows.Forms.Panel
        Me.cbParamMenuEnable = New System.Windows.Forms.ComboBox
        Me.lblParamMenuEnable = New System.Windows.Forms.Label
        Me.cbFanKeyAuto = New System.Windows.Forms.ComboBox
        Me.lblFanKeyAuto = New System.Windows.Forms.Label
        Me.pbHc6wv = New System.Windows.Forms.PictureBox
        Me.lblKeyCenterCenterMarking = New System.Windows.Forms.Label
        Me.pbFanCoil = New System.Windows.Forms.PictureBox
        Me.cbKeyCenterCenter = New System.Windows.Forms.ComboBox
        Me.lblKeyCenterCenter = New System.Windows.Forms.Label
        Me.pnlInputHeader = New System.Windows.Forms.Panel
        Me.lblInputHeader = New System.Windows.Forms.Label
        Me.pnlInput = New System.Windows.Forms.Panel
        Me.lblLockButtons = New System.Windows.Forms.Label
        Me.cbLockKeys = New System.Windows.Forms.ComboBox
        Me.pnlOutputHeader = New System.Windows.Forms.Panel
        Me.lblOutputHeader = New System.Windows.Forms.Label
        Me.pnlOutput = New System.Windows.Forms.Panel
        Me.tlp.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlConfigurationHeader.SuspendLayout()
        Me.pnlConfiguration.SuspendLayout()
        CType(Me.pbHc6wv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbFanCoil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInputHeader.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.pnlOutputHeader.SuspendLayout()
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
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 115.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlp.Size = New System.Drawing.Size(654, 710)
        Me.tlp.TabIndex = 1
        '
        'pnlHeader
        '
        Me.pnlHeader.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlHeader.Controls.Add(Me.lblHeaderKey)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHeader.Location = New System.Drawing.Point(3, 3)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(648, 34)
        Me.pnlHeader.TabIndex = 0
        '
        'lblHeaderKey
        '
        Me.lblHeaderKey.AutoSize = True
        Me.lblHeaderKey.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderKey.Location = New System.Drawing.Point(3, 10)
        Me.lblHeaderKey.Name = "lblHeaderKey"
        Me.lblHeaderKey.Size = New System.Drawing.Size(67, 16)
        Me.lblHeaderKey.TabIndex = 0
        Me.lblHeaderKey.Text = "+ Tasten"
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
        Me.pnlConfiguration.Controls.Add(Me.cbParamMenuEnable)
        Me.pnlConfiguration.Controls.Add(Me.lblParamMenuEnable)
        Me.pnlConfiguration.Controls.Add(Me.cbFanKeyAuto)
        Me.pnlConfiguration.Controls.Add(Me.lblFanKeyAuto)
        Me.pnlConfiguration.Controls.Add(Me.pbHc6wv)
        Me.pnlConfiguration.Controls.Add(Me.lblKeyCenterCenterMarking)
        Me.pnlConfiguration.Controls.Add(Me.pbFanCoil)
        Me.pnlConfiguration.Controls.Add(Me.cbKeyCenterCenter)
        Me.pnlConfiguration.Controls.Add(Me.lblKeyCenterCenter)
        Me.pnlConfiguration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfiguration.Location = New System.Drawing.Point(3, 78)
        Me.pnlConfiguration.Name = "pnlConfiguration"
        Me.pnlConfiguration.Size = New System.Drawing.Size(648, 314)
        Me.pnlConfiguration.TabIndex = 2
        '
        'cbParamMenuEnable
        '
        Me.cbParamMenuEnable.AutoCompleteCustomSource.AddRange(New String() {"kein Symbol", "Heizen/Kühlen", "Präsenz", "Fensterkontakt/Taupunkt", "Lüfterstufe", "Aktiver Abschnitt Zeitkanal"})
        Me.cbParamMenuEnable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbParamMenuEnable.FormattingEnabled = True
        Me.cbParamMenuEnable.Items.AddRange(New Object() {"Freigabe", "Sperre"})
        Me.cbParamMenuEnable.Location = New System.Drawing.Point(509, 235)
        Me.cbParamMenuEnable.Name = "cbParamMenuEnable"
        Me.cbParamMenuEnable.Size = New System.Drawing.Size(127, 21)
        Me.cbParamMenuEnable.TabIndex = 126
        '
        'lblParamMenuEnable
        '
        Me.lblParamMenuEnable.AutoSize = True
        Me.lblParamMenuEnable.Location = New System.Drawing.Point(329, 238)
        Me.lblParamMenuEnable.Name = "lblParamMenuEnable"
        Me.lblParamMenuEnable.Size = New System.Drawing.Size(119, 13)
        Me.lblParamMenuEnable.TabIndex = 125
        Me.lblParamMenuEnable.Text = "Sperre Parameter Menü"
        '
        'cbFanKeyAuto
        '
        Me.cbFanKeyAuto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFanKeyAuto.FormattingEnabled = True
        Me.cbFanKeyAuto.Items.AddRange(New Object() {"mit AUTOMATIK", "ohne AUTOMATIK"})
        Me.cbFanKeyAuto.Location = New System.Drawing.Point(509, 262)
        Me.cbFanKeyAuto.Name = "cbFanKeyAuto"
        Me.cbFanKeyAuto.Size = New System.Drawing.Size(127, 21)
        Me.cbFanKeyAuto.TabIndex = 124
        '
        'lblFanKeyAuto
        '
        Me.lblFanKeyAuto.AutoSize = True
        Me.lblFanKeyAuto.Location = New System.Drawing.Point(329, 265)
        Me.lblFanKeyAuto.Name = "lblFanKeyAuto"
        Me.lblFanKeyAuto.Size = New System.Drawing.Size(177, 13)
        Me.lblFanKeyAuto.TabIndex = 123
        Me.lblFanKeyAuto.Text = "Tasten Lüfterstufen mit/ohne AUTO"
        '
        'pbHc6wv
        '
        Me.pbHc6wv.Image = CType(resources.GetObject("pbHc6wv.Image"), System.Drawing.Image)
        Me.pbHc6wv.Location = New System.Drawing.Point(20, 37)
        Me.pbHc6wv.Name = "pbHc6wv"
        Me.pbHc6wv.Size = New System.Drawing.Size(289, 241)
        Me.pbHc6wv.TabIndex = 120
        Me.pbHc6wv.TabStop = False
        '
        'lblKeyCenterCenterMarking
        '
        Me.lblKeyCenterCenterMarking.AutoSize = True
        Me.lblKeyCenterCenterMarking.Location = New System.Drawing.Point(129, 123)
        Me.lblKeyCenterCenterMarking.Name = "lblKeyCenterCenterMarking"
        Me.lblKeyCenterCenterMarking.Size = New System.Drawing.Size(39, 13)
        Me.lblKeyCenterCenterMarking.TabIndex = 119
        Me.lblKeyCenterCenterMarking.Text = "1 Mitte"
        '
        'pbFanCoil
        '
        Me.pbFanCoil.Image = CType(resources.GetObject("pbFanCoil.Image"), System.Drawing.Image)
        Me.pbFanCoil.Location = New System.Drawing.Point(20, 37)
        Me.pbFanCoil.Name = "pbFanCoil"
        Me.pbFanCoil.Size = New System.Drawing.Size(289, 241)
        Me.pbFanCoil.TabIndex = 118
        Me.pbFanCoil.TabStop = False
        '
        'cbKeyCenterCenter
        '
        Me.cbKeyCenterCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbKeyCenterCenter.FormattingEnabled = True
        Me.cbKeyCenterCenter.Items.AddRange(New Object() {"Keine Sonderfunktion", "Toggle Präsenz", "Raum belegt", "Raum unbelegt", "Taste gesperrt"})
        Me.cbKeyCenterCenter.Location = New System.Drawing.Point(509, 15)
        Me.cbKeyCenterCenter.Name = "cbKeyCenterCenter"
        Me.cbKeyCenterCenter.Size = New System.Drawing.Size(127, 21)
        Me.cbKeyCenterCenter.TabIndex = 117
        '
        'lblKeyCenterCenter
        '
        Me.lblKeyCenterCenter.AutoSize = True
        Me.lblKeyCenterCenter.Location = New System.Drawing.Point(329, 18)
        Me.lblKeyCenterCenter.Name = "lblKeyCenterCenter"
        Me.lblKeyCenterCenter.Size = New System.Drawing.Size(69, 13)
        Me.lblKeyCenterCenter.TabIndex = 116
        Me.lblKeyCenterCenter.Text = "Taste 1 Mitte"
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
        Me.pnlInput.Controls.Add(Me.lblLockButtons)
        Me.pnlInput.Controls.Add(Me.cbLockKeys)
        Me.pnlInput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInput.Location = New System.Drawing.Point(3, 433)
        Me.pnlInput.Name = "pnlInput"
        Me.pnlInput.Size = New System.Drawing.Size(648, 109)
        Me.pnlInput.TabIndex = 4
        '
        'lblLockButtons
        '
        Me.lblLockButtons.AutoSize = True
        Me.lblLockButtons.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLockButtons.Location = New System.Drawing.Point(17, 19)
        Me.lblLockButtons.Name = "lblLockButtons"
        Me.lblLockButtons.Size = New System.Drawing.Size(85, 13)
        Me.lblLockButtons.TabIndex = 65
        Me.lblLockButtons.Text = "Freigabe Tasten"
        '
        'cbLockKeys
        '
        Me.cbLockKeys.BackColor = System.Drawing.SystemColors.Window
        Me.cbLockKeys.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLockKeys.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLockKeys.FormattingEnabled = True
        Me.cbLockKeys.Items.AddRange(New Object() {"Freigabe", "Sperre Alle", "Sperre Lüfter"})
        Me.cbLockKeys.Location = New System.Drawing.Point(148, 16)
        Me.cbLockKeys.Name = "cbLockKeys"
        Me.cbLockKeys.Size = New System.Drawing.Size(129, 21)
        Me.cbLockKeys.TabIndex = 64
        '
        'pnlOutputHeader
        '
        Me.pnlOutputHeader.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.pnlOutputHeader.Controls.Add(Me.lblOutputHeader)
        Me.pnlOutputHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutputHeader.Location = New System.Drawing.Point(3, 548)
        Me.pnlOutputHeader.Name = "pnlOutputHeader"
        Me.pnlOutputHeader.Size = New System.Drawing.Size(648, 29)
        Me.pnlOutputHeader.TabIndex = 5
        Me.pnlOutputHeader.Visible = False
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
        Me.pnlOutput.Location = New System.Drawing.Point(3, 583)
        Me.pnlOutput.Name = "pnlOutput"
        Me.pnlOutput.Size = New System.Drawing.Size(648, 124)
        Me.pnlOutput.TabIndex = 6
        Me.pnlOutput.Visible = False
        '
        'uctlKey
        '
        Me.Controls.Add(Me.tlp)
        Me.Name = "uctlKey"
        Me.Size = New System.Drawing.Size(654, 710)
        Me.tlp.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.pnlConfigurationHeader.ResumeLayout(False)
        Me.pnlConfigurationHeader.PerformLayout()
        Me.pnlConfiguration.ResumeLayout(False)
        Me.pnlConfiguration.PerformLayout()
        CType(Me.pbHc6wv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbFanCoil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInputHeader.ResumeLayout(False)
        Me.pnlInputHeader.PerformLayout()
        Me.pnlInput.ResumeLayout(False)
        Me.pnlInput.PerformLayout()
        Me.pnlOutputHeader.ResumeLayout(False)
        Me.pnlOutputHeader.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlp As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents lblHeaderKey As System.Windows.Forms.Label
    Friend WithEvents pnlConfigurationHeader As System.Windows.Forms.Panel
    Friend WithEvents lblConfigurationHeader As System.Windows.Forms.Label
    Friend WithEvents pnlConfiguration As System.Windows.Forms.Panel
    Friend WithEvents lblKeyCenterCenterMarking As System.Windows.Forms.Label
    Friend WithEvents pbFanCoil As System.Windows.Forms.PictureBox
    Friend WithEvents cbKeyCenterCenter As System.Windows.Forms.ComboBox
    Friend WithEvents lblKeyCenterCenter As System.Windows.Forms.Label
    Friend WithEvents pnlInputHeader As System.Windows.Forms.Panel
    Friend WithEvents lblInputHeader As System.Windows.Forms.Label
    Friend WithEvents pnlInput As System.Windows.Forms.Panel
    Friend WithEvents pnlOutputHeader As System.Windows.Forms.Panel
    Friend WithEvents lblOutputHeader As System.Windows.Forms.Label
    Friend WithEvents pnlOutput As System.Windows.Forms.Panel
    Friend WithEvents pbHc6wv As System.Windows.Forms.PictureBox
    Friend WithEvents lblLockButtons As System.Windows.Forms.Label
    Friend WithEvents cbLockKeys As System.Windows.Forms.ComboBox
    Friend WithEvents cbFanKeyAuto As System.Windows.Forms.ComboBox
    Friend WithEvents lblFanKeyAuto As System.Windows.Forms.Label
    Friend WithEvents cbParamMenuEnable As System.Windows.Forms.ComboBox
    Friend WithEvents lblParamMenuEnable As System.Windows.Forms.Label
End Class
