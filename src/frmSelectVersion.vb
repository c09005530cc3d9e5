''' <summary>
''' Modal dialog for the firmware version. The list index equals the T_SW_VERSIONS value.
''' OK sets g_swVersion; Cancel or closing keeps the version it had.
''' </summary>
Public Class frmSelectVersion

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The default instance is shown again and again, so texts and selection are set each time
    ''' the dialog becomes visible.
    ''' </summary>
    Private Sub frmSelectVersion_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then
            Exit Sub
        End If

        If g_intLanguageLCID = 1033 Then
            Me.Text = "Select software version"
            lblVersions.Text = "Firmware version of the device:"
            btCancel.Text = "Cancel"
        Else
            Me.Text = "Software-Version wählen"
            lblVersions.Text = "Firmware-Version des Geräts:"
            btCancel.Text = "Abbrechen"
        End If
        btOK.Text = "OK"

        lbVersions.SelectedIndex = g_swVersion
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        g_swVersion = lbVersions.SelectedIndex
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
