''' <summary>
''' Login dialog shown modally by frmMain_Load. It sets g_intLanguageLCID from the language
''' choice and lets the user log in, add or delete a user of the user file (ParseText).
''' The dialog is left only with a found user; Cancel or closing it ends the program.
''' </summary>
Public Class frmLogin

    Public Sub New()
        InitializeComponent()
        ' German is preselected; the change handler sets g_intLanguageLCID and the texts.
        cbLanguage.SelectedIndex = 0
        cbRights.SelectedIndex = CInt(T_USERRIGHTS.VIEW)
    End Sub

    ''' <summary>
    ''' Index 0 "Deutsch" gives 1031, index 1 "English" gives 1033. The LCID is set at once, so
    ''' the messages of TxtRead follow the choice.
    ''' </summary>
    Private Sub cbLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLanguage.SelectedIndexChanged
        If cbLanguage.SelectedIndex = 1 Then
            g_intLanguageLCID = 1033
        Else
            g_intLanguageLCID = 1031
        End If
        SetLanguageTexts()
    End Sub

    Private Sub SetLanguageTexts()
        If g_intLanguageLCID = 1033 Then
            Me.Text = "JOY configuration - Login"
            lblLanguage.Text = "Language:"
            lblUserName.Text = "User name:"
            lblPassword.Text = "Password:"
            btLogin.Text = "Log in"
            btCancel.Text = "Cancel"
            grpUser.Text = "User administration"
            lblRights.Text = "Rights:"
            btAddUser.Text = "Add user"
            btDeleteUser.Text = "Delete user"
        Else
            Me.Text = "JOY Konfiguration - Anmeldung"
            lblLanguage.Text = "Sprache:"
            lblUserName.Text = "Anmeldename:"
            lblPassword.Text = "Passwort:"
            btLogin.Text = "Anmelden"
            btCancel.Text = "Abbrechen"
            grpUser.Text = "Benutzerverwaltung"
            lblRights.Text = "Berechtigung:"
            btAddUser.Text = "Benutzer anlegen"
            btDeleteUser.Text = "Benutzer löschen"
        End If
    End Sub

    ''' <summary>
    ''' True when name and password are both filled in; otherwise a message is shown.
    ''' </summary>
    Private Function CheckInput() As Boolean
        If tbUserName.Text = "" Or tbPassword.Text = "" Then
            If g_intLanguageLCID = 1031 Then
                MsgBox("Bitte Anmeldenamen und Passwort eingeben.")
            Else
                MsgBox("Please enter user name and password.")
            End If
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' TxtRead sets g_b_UFind, g_s_UName and g_by_URights. The dialog closes only for a found user.
    ''' </summary>
    Private Sub btLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLogin.Click
        If Not CheckInput() Then
            Exit Sub
        End If

        g_b_UFind = False
        TxtRead(tbUserName.Text & "," & tbPassword.Text)

        If g_b_UFind Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' The right is stored as the number of T_USERRIGHTS (VIEW 0, LIMITED 1, ADMIN 2).
    ''' </summary>
    Private Sub btAddUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddUser.Click
        If Not CheckInput() Then
            Exit Sub
        End If

        TxtWrite(tbUserName.Text & "," & tbPassword.Text & ":" & cbRights.SelectedIndex)
    End Sub

    Private Sub btDeleteUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDeleteUser.Click
        If Not CheckInput() Then
            Exit Sub
        End If

        TxtDelete(tbUserName.Text & "," & tbPassword.Text)
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        ' Without a user the program does not go on: closing ends it (FormClosing).
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing the dialog without a found user (e.g. with the window's X) ends the program.
    ''' </summary>
    Private Sub frmLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not g_b_UFind Then
            End
        End If
    End Sub

End Class
