''' <summary>
''' Shows the program's name and its assembly version, as frmMain shows it.
''' </summary>
Public Class frmAboutBox

    ''' <summary>
    ''' Runs on each load: LCID 1033 gives English texts, and any other value, 1031 included, gives
    ''' German.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAboutBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Version.ToString gives all four parts of the executing assembly's version,
        ' major.minor.build.revision, so the label follows the build.
        Dim strVersion As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

        If g_intLanguageLCID = 1033 Then
            Me.Text = "About JOYConfigSW"
            lblProductName.Text = "JOYConfigSW - JOY configuration"
            btClose.Text = "Close"
        Else
            Me.Text = "Über JOYConfigSW"
            lblProductName.Text = "JOYConfigSW - JOY Konfiguration"
            btClose.Text = "Schließen"
        End If
        lblVersion.Text = "Version " & strVersion
    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub

End Class
