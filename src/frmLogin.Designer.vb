<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.cbLanguage = New System.Windows.Forms.ComboBox
        Me.lblUserName = New System.Windows.Forms.Label
        Me.tbUserName = New System.Windows.Forms.TextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.tbPassword = New System.Windows.Forms.TextBox
        Me.btLogin = New System.Windows.Forms.Button
        Me.btCancel = New System.Windows.Forms.Button
        Me.grpUser = New System.Windows.Forms.GroupBox
        Me.lblRights = New System.Windows.Forms.Label
        Me.cbRights = New System.Windows.Forms.ComboBox
        Me.btAddUser = New System.Windows.Forms.Button
        Me.btDeleteUser = New System.Windows.Forms.Button
        Me.grpUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Location = New System.Drawing.Point(12, 15)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(51, 13)
        Me.lblLanguage.TabIndex = 0
        Me.lblLanguage.Text = "Sprache:"
        '
        'cbLanguage
        '
        Me.cbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLanguage.FormattingEnabled = True
        Me.cbLanguage.Items.AddRange(New Object() {"Deutsch", "English"})
        Me.cbLanguage.Location = New System.Drawing.Point(110, 12)
        Me.cbLanguage.Name = "cbLanguage"
        Me.cbLanguage.Size = New System.Drawing.Size(160, 21)
        Me.cbLanguage.TabIndex = 1
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(12, 45)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(83, 13)
        Me.lblUserName.TabIndex = 2
        Me.lblUserName.Text = "Anmeldename:"
        '
        'tbUserName
        '
        Me.tbUserName.Location = New System.Drawing.Point(110, 42)
        Me.tbUserName.Name = "tbUserName"
        Me.tbUserName.Size = New System.Drawing.Size(160, 21)
        Me.tbUserName.TabIndex = 3
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(12, 73)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(57, 13)
        Me.lblPassword.TabIndex = 4
        Me.lblPassword.Text = "Passwort:"
        '
        'tbPassword
        '
        Me.tbPassword.Location = New System.Drawing.Point(110, 70)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword.Size = New System.Drawing.Size(160, 21)
        Me.tbPassword.TabIndex = 5
        '
        'btLogin
        '
        Me.btLogin.Location = New System.Drawing.Point(110, 100)
        Me.btLogin.Name = "btLogin"
        Me.btLogin.Size = New System.Drawing.Size(78, 25)
        Me.btLogin.TabIndex = 6
        Me.btLogin.Text = "Anmelden"
        Me.btLogin.UseVisualStyleBackColor = True
        '
        'btCancel
        '
        Me.btCancel.Location = New System.Drawing.Point(192, 100)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(78, 25)
        Me.btCancel.TabIndex = 7
        Me.btCancel.Text = "Abbrechen"
        Me.btCancel.UseVisualStyleBackColor = True
        '
        'grpUser
        '
        Me.grpUser.Controls.Add(Me.lblRights)
        Me.grpUser.Controls.Add(Me.cbRights)
        Me.grpUser.Controls.Add(Me.btAddUser)
        Me.grpUser.Controls.Add(Me.btDeleteUser)
        Me.grpUser.Location = New System.Drawing.Point(12, 135)
        Me.grpUser.Name = "grpUser"
        Me.grpUser.Size = New System.Drawing.Size(258, 85)
        Me.grpUser.TabIndex = 8
        Me.grpUser.TabStop = False
        Me.grpUser.Text = "Benutzerverwaltung"
        '
        'lblRights
        '
        Me.lblRights.AutoSize = True
        Me.lblRights.Location = New System.Drawing.Point(6, 23)
        Me.lblRights.Name = "lblRights"
        Me.lblRights.Size = New System.Drawing.Size(65, 13)
        Me.lblRights.TabIndex = 0
        Me.lblRights.Text = "Berechtigung:"
        '
        'cbRights
        '
        Me.cbRights.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRights.FormattingEnabled = True
        Me.cbRights.Items.AddRange(New Object() {"VIEW", "LIMITED", "ADMIN"})
        Me.cbRights.Location = New System.Drawing.Point(98, 20)
        Me.cbRights.Name = "cbRights"
        Me.cbRights.Size = New System.Drawing.Size(148, 21)
        Me.cbRights.TabIndex = 1
        '
        'btAddUser
        '
        Me.btAddUser.Location = New System.Drawing.Point(6, 50)
        Me.btAddUser.Name = "btAddUser"
        Me.btAddUser.Size = New System.Drawing.Size(118, 25)
        Me.btAddUser.TabIndex = 2
        Me.btAddUser.Text = "Benutzer anlegen"
        Me.btAddUser.UseVisualStyleBackColor = True
        '
        'btDeleteUser
        '
        Me.btDeleteUser.Location = New System.Drawing.Point(128, 50)
        Me.btDeleteUser.Name = "btDeleteUser"
        Me.btDeleteUser.Size = New System.Drawing.Size(118, 25)
        Me.btDeleteUser.TabIndex = 3
        Me.btDeleteUser.Text = "Benutzer löschen"
        Me.btDeleteUser.UseVisualStyleBackColor = True
        '
        'frmLogin
        '
        Me.AcceptButton = Me.btLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btCancel
        Me.ClientSize = New System.Drawing.Size(284, 232)
        Me.Controls.Add(Me.lblLanguage)
        Me.Controls.Add(Me.cbLanguage)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.tbUserName)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.tbPassword)
        Me.Controls.Add(Me.btLogin)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.grpUser)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JOY Konfiguration - Anmeldung"
        Me.grpUser.ResumeLayout(False)
        Me.grpUser.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLanguage As System.Windows.Forms.Label
    Friend WithEvents cbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents tbUserName As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents tbPassword As System.Windows.Forms.TextBox
    Friend WithEvents btLogin As System.Windows.Forms.Button
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents grpUser As System.Windows.Forms.GroupBox
    Friend WithEvents lblRights As System.Windows.Forms.Label
    Friend WithEvents cbRights As System.Windows.Forms.ComboBox
    Friend WithEvents btAddUser As System.Windows.Forms.Button
    Friend WithEvents btDeleteUser As System.Windows.Forms.Button

End Class
