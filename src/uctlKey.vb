''' <summary>
''' A user control for keypad settings: the center key's special function, key locking, the fan
''' key's AUTO option and the parameter-menu lock. WriteValueToCtrl loads a register value into a
''' combo box, and ReadValueFromCtrl turns a selection back into a value, with the two
''' calculateKeySpecialFunction helpers mapping the center key's raw 255 to and from list index 4.
''' The selection-change handlers raise the public change flags. A lock-keys change also bolds its
''' combo, and WriteValueToCtrl undoes both after loading. InitControls and
''' SetVersionDependentControlItems set the picture, English texts and visibility from the global
''' subdevice, language and firmware version.
''' </summary>
Public Class uctlKey
    Inherits System.Windows.Forms.UserControl

#Region "public variables"
    ''' <summary>
    ''' Set only by the cbLockKeys selection handler, and nothing in this class clears it.
    ''' </summary>
    Public ValueChanged As Boolean
    ''' <summary>
    ''' Set by the cbLockKeys handler, cleared by WriteValueToCtrl after it loads cbLockKeys, and
    ''' reported by CheckValueFromCtrl.
    ''' </summary>
    Public LockKeys_ValueChanged As Boolean
    ''' <summary>
    ''' Raised by the center-key, fan-key and parameter-menu combos, not by cbLockKeys.
    ''' </summary>
    Public ParamChanged As Boolean
#End Region ' public variables'

#Region "private variables"
    Private utfDeviceCode As New UserTextField
    Private utfOccupancy As New UserTextField
    Private utfDewpointEnergyHoldOff As New UserTextField

#End Region ' private variables '

#Region "public functions"

    ''' <summary>
    ''' Only combo boxes are written; any other control type falls through and still returns True.
    ''' An out-of-range value selects index 0, shows the control name and also returns True. False
    ''' is returned only after an exception, once the control has been reset to a neutral value.
    ''' </summary>
    Public Function WriteValueToCtrl(ByVal ctrl As Windows.Forms.Control, ByVal value As UShort) As Boolean

        Dim CtrlType As String = TypeName(ctrl)
        Try
            Select Case CtrlType

                Case "ComboBox"
                    Dim cbo As Windows.Forms.ComboBox = CType(ctrl, Windows.Forms.ComboBox)

                    Select Case ctrl.Name

                        Case "cbKeyCenterCenter"
                            ' The raw value goes through the index mapping, so 255 selects index
                            ' 4, while an unmapped value such as 7 shows a message and selects 0.
                            cbo.SelectedIndex = calculateKeySpecialFunctionIndex(value)
                        Case "cbLockKeys"
                            ' With three items, value 5 exceeds the last index 2, so index 0 is
                            ' selected instead of throwing.
                            If value > (cbo.Items.Count - 1) Then
                                cbo.SelectedIndex = 0
                                MsgBox(ctrl.Name)
                            Else
                                cbo.SelectedIndex = value

                            End If
                            ' Setting SelectedIndex has already run the handler, which marks a
                            ' change and bolds the font; resetting both here keeps a loaded value
                            ' from counting as a user edit.
                            LockKeys_ValueChanged = False
                            cbLockKeys.Font = New Font("Tahoma", 8.25!, FontStyle.Regular)
                        Case Else

                            If value > (cbo.Items.Count - 1) Then
                                cbo.SelectedIndex = 0
                                MsgBox(ctrl.Name)
                            Else
                                cbo.SelectedIndex = value

                            End If
                    End Select

            End Select
        Catch
            ' The fallback resets a NumericUpDown to 0, a TextBox to an error text or a combo box
            ' to its first item.
            MsgBox(ctrl.Name)

            Select Case CtrlType

                Case "NumericUpDown"
                    Dim nud As Windows.Forms.NumericUpDown = CType(ctrl, Windows.Forms.NumericUpDown)
                    nud.Value = 0

                Case "TextBox"
                    Dim txt As Windows.Forms.TextBox = CType(ctrl, Windows.Forms.TextBox)
                    txt.Text = "Fehler"

                Case "ComboBox"
                    Dim cbo As Windows.Forms.ComboBox = CType(ctrl, Windows.Forms.ComboBox)
                    cbo.SelectedIndex = 0
            End Select
            Return False

        End Try

        Return True
    End Function

    ''' <summary>
    ''' Combo boxes return their index, with the center key mapped through
    ''' calculateKeySpecialFunction; check boxes return 1 or 0. Other types return 0, and so does an
    ''' empty selection, because CUShort(-1) throws and is caught after a message.
    ''' </summary>
    Public Function ReadValueFromCtrl(ByVal ctrl As Windows.Forms.Control) As Integer

        Dim CtrlType As String = TypeName(ctrl)
        Try
            Select Case CtrlType

                Case "ComboBox"

                    Dim cbo As Windows.Forms.ComboBox = CType(ctrl, Windows.Forms.ComboBox)

                    Select Case ctrl.Name

                        Case "cbKeyCenterCenter"
                            ' Index 4 is read back as 255, matching the value WriteValueToCtrl
                            ' accepts.
                            Return CUShort(calculateKeySpecialFunction(cbo.SelectedIndex))
                        Case Else
                            Return CUShort(cbo.SelectedIndex)
                    End Select

                Case "CheckBox"
                    Dim CtrlCheckBox As Windows.Forms.CheckBox = CType(ctrl, Windows.Forms.CheckBox)
                    ' A checked box's True converts to -1, so negating it gives 1, and And 1
                    ' yields 1; unchecked gives 0.
                    Return -CtrlCheckBox.Checked And 1
            End Select
        Catch
            MsgBox(ctrl.Name)
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Returns True only for cbLockKeys while its change flag is set; every other control gives
    ''' False.
    ''' </summary>
    Public Function CheckValueFromCtrl(ByVal ctrl As Windows.Forms.Control) As Boolean

        Dim CtrlType As String = TypeName(ctrl)

        Try
            Select Case CtrlType

                Case "ComboBox"
                    Select Case ctrl.Name

                        Case "cbLockKeys"
                            If LockKeys_ValueChanged Then
                                Return True
                            End If
                    End Select
            End Select
        Catch
            MsgBox(ctrl.Name)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Maps a register value to a list index: 0 to 3 map to themselves and 255 maps to 4; anything
    ''' else shows a message and gives 0.
    ''' </summary>
    Public Function calculateKeySpecialFunctionIndex(ByVal v As Integer) As Short
        Select Case v

            Case 0
                Return v
            Case 1
                Return v
            Case 2
                Return v
            Case 3
                Return v
            Case 255
                Return 4
            Case Else
                MsgBox(cbKeyCenterCenter.Name)
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Inverse of the index mapping: index 4 becomes 255 and any other index, such as 2, passes
    ''' through unchanged.
    ''' </summary>
    Public Function calculateKeySpecialFunction(ByVal v As Integer) As Short
        Select Case v

            Case 4
                Return 255
            Case Else
                Return v
        End Select
    End Function

#End Region

#Region "public methods"

    Public Sub DisableControls()
        cbKeyCenterCenter.Enabled = False
        cbFanKeyAuto.Enabled = False
        cbLockKeys.Enabled = False
        cbParamMenuEnable.Enabled = False
    End Sub

    Public Sub EnableControls()
        cbKeyCenterCenter.Enabled = True
        cbFanKeyAuto.Enabled = True
        cbLockKeys.Enabled = True
        cbParamMenuEnable.Enabled = True
    End Sub

    ''' <summary>
    ''' The English texts overwrite existing items by index, so the center-key, lock-keys and
    ''' fan-key combos must already hold at least 5, 3 and 2 items; other languages keep the
    ''' designer texts.
    ''' </summary>
    Public Sub InitControls()

        If (g_subdevice = T_SUBDEVICE.HC_6WV) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV) Then
            pbFanCoil.Visible = False
            pbHc6wv.Visible = True
        Else
            pbFanCoil.Visible = True
            pbHc6wv.Visible = False
        End If

        If g_intLanguageLCID = 1033 Then
            lblHeaderKey.Text = "Keys"
            lblConfigurationHeader.Text = "++Configuration register"
            lblInputHeader.Text = "++Holding register"
            lblOutputHeader.Text = "++Input register"
            lblKeyCenterCenter.Text = "Key 1 center"
            lblKeyCenterCenterMarking.Text = "1 center"
            cbKeyCenterCenter.Items(0) = "No special function"
            cbKeyCenterCenter.Items(1) = "Toggle occupancy"
            cbKeyCenterCenter.Items(2) = "Occupied"
            cbKeyCenterCenter.Items(3) = "Unoccupied"
            cbKeyCenterCenter.Items(4) = "Locked"
            lblLockButtons.Text = "Lock buttons"
            cbLockKeys.Items(0) = "Released"
            cbLockKeys.Items(1) = "Lock all keys"
            cbLockKeys.Items(2) = "Lock fan coil keys"
            lblFanKeyAuto.Text = "Fan coil key with/without AUTO"
            cbFanKeyAuto.Items(0) = "with AUTO"
            cbFanKeyAuto.Items(1) = "without AUTO"
            ' Selecting the first item here runs the fan-key handler and so sets ParamChanged.
            cbFanKeyAuto.SelectedIndex = 0
        End If

    End Sub

    Private Sub cbKeyCenterCenter_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbKeyCenterCenter.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cbFanKeyAuto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFanKeyAuto.SelectedIndexChanged
        ParamChanged = True
    End Sub

    ''' <summary>
    ''' The bold font marks a lock-keys change that has not yet been loaded over by
    ''' WriteValueToCtrl.
    ''' </summary>
    Private Sub cbLockKeys_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLockKeys.SelectedIndexChanged

        ValueChanged = True
        LockKeys_ValueChanged = True
        cbLockKeys.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
    End Sub

    Private Sub cbParamMenuEnable_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbParamMenuEnable.SelectedIndexChanged
        ParamChanged = True
    End Sub

    ''' <summary>
    ''' Thresholds: the center key needs firmware 1.3.x, the parameter-menu lock needs 1.4.x, and
    ''' the fan-key AUTO option needs 1.5.x and is never shown on the 6WV variants.
    ''' </summary>
    Public Sub SetVersionDependentControlItems()

        ' Hidden first so that firmware older than 1.4.x leaves it hidden.
        cbParamMenuEnable.Visible = False
        lblParamMenuEnable.Visible = False

        ' The version checks rely on the version enum being ordered from older to newer firmware.
        If (g_swVersion >= T_SW_VERSIONS.VERSION_1_3_x) Then
            cbKeyCenterCenter.Visible = True
            lblKeyCenterCenter.Visible = True

        Else
            cbKeyCenterCenter.Visible = False
            lblKeyCenterCenter.Visible = False
        End If

        If (g_swVersion >= T_SW_VERSIONS.VERSION_1_4_x) Then
            cbParamMenuEnable.Visible = True
            lblParamMenuEnable.Visible = True

            ' Only the English item texts are set here; for other languages the visible combo
            ' keeps its existing items.
            If g_intLanguageLCID = 1033 Then
                cbParamMenuEnable.Items(0) = "Released"
                cbParamMenuEnable.Items(1) = "Locked"
                lblParamMenuEnable.Text = "Lock parameter menu"

            End If

        End If


        ' The fan-key option stays hidden when either condition holds, for example on a 6WV
        ' variant even with current firmware.
        If (g_swVersion < T_SW_VERSIONS.VERSION_1_5_x) Or (g_subdevice = T_SUBDEVICE.HC_6WV) Or (g_subdevice = T_SUBDEVICE.HC_3AO_6WV) Then
            lblFanKeyAuto.Visible = False
            cbFanKeyAuto.Visible = False
        Else
            lblFanKeyAuto.Visible = True
            cbFanKeyAuto.Visible = True
        End If

    End Sub

#End Region ' public methods '

End Class
