' Panel that configures the shared serial port on frmMain and opens or closes it. Each combo
' change writes its value straight into frmMain.SerialPort1. The Open/Close combo then opens the
' port, updates the status label and buttons, and saves the settings through m_SettingClass.
' InitControls must run first, so the saved indices are loaded back into the combos before any
' labels are relabelled.
Imports System.IO.Ports
Imports System.Threading
Partial Public Class uctlModBusParam

    Private Enum T_PARITY
        NONE
        EVEN
        ODD
    End Enum

    ''' <summary>
    ''' Holds the current and previous port settings as strings. Parity, baud rate and mode are
    ''' stored as combo indices, not as values.
    ''' </summary>
    Public m_SettingClass As New JOYConfigSW.clSettingsDesc

    Public Event ReadDevice()
    Sub New()
        InitializeComponent()

        ' Wired with AddHandler rather than Handles so the open handler can detach itself while it
        ' resets the combo after a failed open.
        AddHandler cbOpenComPort.SelectedIndexChanged, AddressOf cbOpenComPort_SelectedIndexChanged
    End Sub
    Private Sub cbParity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbParity.SelectedIndexChanged
        ' SelectedIndex is compared with the enum values 0, 1 and 2. Index -1 (nothing selected)
        ' falls to Case Else and leaves the port's parity unchanged.
        Select Case cbParity.SelectedIndex
            Case T_PARITY.NONE
                frmMain.SerialPort1.Parity = Parity.None
            Case T_PARITY.EVEN
                frmMain.SerialPort1.Parity = Parity.Even
            Case T_PARITY.ODD
                frmMain.SerialPort1.Parity = Parity.Odd
            Case Else
        End Select


    End Sub
    Private Sub cbBaudRate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBaudRate.SelectedIndexChanged

        ' The selected item text is parsed as the baud rate, so an item such as "9600" sets 9600.
        ' A non-numeric item would make CInt throw.
        frmMain.SerialPort1.BaudRate = CInt(cbBaudRate.SelectedItem)

    End Sub

    Private Sub cbChooseComPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbChooseComPort.SelectedIndexChanged
        frmMain.SerialPort1.PortName = CStr(cbChooseComPort.SelectedItem)

    End Sub

    ''' <summary>
    ''' Index 1 ("open") opens SerialPort1 with the port, baud rate and parity set on this panel,
    ''' shows the buttons and keeps the settings; index 0 ("close") closes it. A port that cannot
    ''' be opened gives a message and leaves the combo on "close".
    ''' </summary>
    Private Sub cbOpenComPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cbOpenComPort.SelectedIndex = 1 Then
            Try
                frmMain.SerialPort1.Open()
            Catch ex As Exception
                If g_intLanguageLCID = 1031 Then
                    MsgBox("COM-Port konnte nicht geöffnet werden!" & vbCrLf & ex.Message)
                Else
                    MsgBox("Could not open COM port!" & vbCrLf & ex.Message)
                End If
                ' Detaching first stops the reset to index 0 from re-entering this handler.
                ' Otherwise it would run the close branch, calling Close and HideButtons on a port
                ' that never opened.
                RemoveHandler cbOpenComPort.SelectedIndexChanged, AddressOf cbOpenComPort_SelectedIndexChanged
                cbOpenComPort.SelectedIndex = 0
                AddHandler cbOpenComPort.SelectedIndexChanged, AddressOf cbOpenComPort_SelectedIndexChanged
                Return
            End Try
            lblComStatus.Text = frmMain.utfComStatus(0)
            frmMain.ShowButtons()
            ' Saving happens only after a successful open, so settings that failed to open are not
            ' stored.
            savePortParametersToXML()
        ElseIf cbOpenComPort.SelectedIndex = 0 Then
            frmMain.SerialPort1.Close()
            lblComStatus.Text = frmMain.utfComStatus(1)
            frmMain.HideButtons()
        End If
    End Sub

    Public Sub InitControls()
        ' Loading comes before the English relabel. Replacing the parity items one at a time keeps
        ' the loaded SelectedIndex pointing at the same position.
        loadPortParametersToXML()


        If g_intLanguageLCID = 1033 Then
            lblParity.Text = "Parity"
            lblBaudRate.Text = "BaudRate"
            lblMode.Text = "Mode"
            lblDevAddress.Text = "Device address"
            lblChooseComPort.Text = "Choose COM port"
            lblOpenComPort.Text = "Open COM port"
            lblComStatus.Text = "closed"
            cbParity.Items(0) = "none"
            cbParity.Items(1) = "even"
            cbParity.Items(2) = "odd"
        End If

    End Sub
    Public Sub savePortParametersToXML()


        Dim dlg As New SaveFileDialog

        ' The current values are copied into oldIniXmlDesc before the new ones overwrite them, so
        ' the previous set stays available.
        m_SettingClass.oldIniXmlDesc.Parity = m_SettingClass.iniXmlDesc.Parity
        m_SettingClass.oldIniXmlDesc.Baudrate = m_SettingClass.iniXmlDesc.Baudrate
        m_SettingClass.oldIniXmlDesc.Address = m_SettingClass.iniXmlDesc.Address
        m_SettingClass.oldIniXmlDesc.ComPort = m_SettingClass.iniXmlDesc.ComPort
        m_SettingClass.oldIniXmlDesc.Mode = m_SettingClass.iniXmlDesc.Mode

        m_SettingClass.iniXmlDesc.Parity = CStr(cbParity.SelectedIndex)
        ' The index is stored, not the rate. For example, the third baud entry is saved as "2",
        ' and loadPortParametersToXML restores it by index.
        m_SettingClass.iniXmlDesc.Baudrate = CStr(cbBaudRate.SelectedIndex)
        m_SettingClass.iniXmlDesc.Address = CStr(nudDevAddress.Value)
        m_SettingClass.iniXmlDesc.ComPort = cbChooseComPort.Text
        m_SettingClass.iniXmlDesc.Mode = CStr(cbMode.SelectedIndex)


        dlg.InitialDirectory = My.Application.Info.DirectoryPath
        dlg.FileName = "settings.xml"
        dlg.Filter = "XML Dateien (*.xml)|*.xml"
        dlg.Title = "Parameterdatei speichern"


        ' saveXmlFile is tried up to four times with 100 ms pauses. If all four return False, a
        ' fifth call is made and its result is ignored.
        If m_SettingClass.saveXmlFile = False Then
            Thread.Sleep(100)
            If m_SettingClass.saveXmlFile = False Then
                Thread.Sleep(100)
                If m_SettingClass.saveXmlFile = False Then
                    Thread.Sleep(100)
                    If m_SettingClass.saveXmlFile = False Then
                        Thread.Sleep(100)
                        m_SettingClass.saveXmlFile()

                    End If
                End If
            End If
        End If
    End Sub

    Private Function loadPortParametersToXML() As Boolean

        ' When reading fails, the combos keep their current selections and nothing is converted.
        If m_SettingClass.readXmlFile() = False Then
            Return False
        End If

        ' CInt and CDec throw if a stored value is not numeric. An index outside a combo's item
        ' range also throws on assignment.
        cbParity.SelectedIndex = CInt(m_SettingClass.iniXmlDesc.Parity)
        cbBaudRate.SelectedIndex = CInt(m_SettingClass.iniXmlDesc.Baudrate)
        nudDevAddress.Value = CDec(m_SettingClass.iniXmlDesc.Address)
        cbChooseComPort.Text = m_SettingClass.iniXmlDesc.ComPort
        cbMode.SelectedIndex = CInt(m_SettingClass.iniXmlDesc.Mode)

        Return True

    End Function

End Class
