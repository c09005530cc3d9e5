''' <summary>
''' Shows a device's setpoint parameters in Windows Forms controls and converts between raw 16-bit
''' register words and displayed values, where one unit of the word is a tenth of a displayed
''' degree. WriteValueToCtrl and ReadValueFromCtrl form the load and save path: each picks a branch
''' by the control's type name and then by its Name, while CheckValueFromCtrl decides whether the
''' two input spinners need sending. The ValueChanged handlers and the write path share change
''' flags: the handlers set them and bold the font, and writing clears them. SetLimitsToFahrenheit
''' and SetLimitsToCelsius rescale three configuration spinners, and the SwitchTo flags make each
''' conversion happen once per change of unit.
''' </summary>
Public Class uctlSetpoint
    ''' <summary>
    ''' Set by either input spinner's handler and never cleared inside this class.
    ''' </summary>
    Public ValueChanged As Boolean
    Public SetPointOffsetInput_ValueChanged As Boolean
    Public SetPointBaseInput_ValueChanged As Boolean
    ''' <summary>
    ''' Set when any of the three configuration spinners or the offset behaviour combo changes, and
    ''' not cleared in this class.
    ''' </summary>
    Public ParamChanged As Boolean
    ''' <summary>
    ''' The unit flags start in Celsius and record which unit the three configuration spinners hold,
    ''' so a repeated switch call does not convert twice.
    ''' </summary>
    Public SwitchToFahrenheit As Boolean = False
    Public SwitchToCelsius As Boolean = True
    ''' <summary>
    ''' Loads a raw register word into ctrl. Named setpoint spinners and labels pass the word
    ''' through ConvertUShortToShort and divide by 10, so raw 215 shows as 21.5. Returns False after
    ''' any exception.
    ''' </summary>
    Public Function WriteValueToCtrl(ByVal ctrl As Control, ByVal value As UInt16) As Boolean
        Dim strCtrlType As String = TypeName(ctrl)
        Try
            Select Case strCtrlType
                Case "NumericUpDown"
                    With CType(ctrl, NumericUpDown)
                        Select Case .Name
                            Case "nudSetPointAfterReset"
                                .Value = ConvertUShortToShort(value) / 10
                            Case "nudSetPointRange"
                                .Value = ConvertUShortToShort(value) / 10
                            Case "nudSetPointStepRange"
                                .Value = ConvertUShortToShort(value) / 10
                            Case "nudSetPointOffsetInput"
                                .Value = ConvertUShortToShort(value) / 10
                                ' The flag is cleared after the Value assignment because that
                                ' assignment can raise ValueChanged, whose handler sets the flag
                                ' and bolds the font; clearing it marks the freshly loaded value
                                ' as unedited.
                                SetPointOffsetInput_ValueChanged = False
                                nudSetPointOffsetInput.Font = New Font("Tahoma", 8.25!, FontStyle.Regular)
                            Case "nudSetPointBaseInput"
                                ' Only raw 0 to 500 (0.0 to 50.0) is shown; any other word, for
                                ' example 65535, is shown as -1, which ReadValueFromCtrl turns
                                ' back into 65535.
                                If value >= 0 And value <= 500 Then
                                    .Value = ConvertUShortToShort(value) / 10
                                Else
                                    .Value = -1
                                    nudSetPointBaseInput.BackColor = Color.White
                                End If
                                SetPointBaseInput_ValueChanged = False
                                nudSetPointBaseInput.Font = New Font("Tahoma", 8.25!, FontStyle.Regular)
                            Case Else
                                ' Other spinners pass value / 10 to Wandeln.LimitToRange together
                                ' with the control, without the signed conversion.
                                .Value = Wandeln.LimitToRange(ctrl, value / 10)

                        End Select

                    End With

                Case "Label"
                    ' Label text is the signed value in tenths, e.g. raw 215 gives 21.5; the
                    ' TextChanged handlers below reformat some labels to one decimal.
                    CType(ctrl, Label).Text = ConvertUShortToShort(value) / 10

                Case "ComboBox"
                    With CType(ctrl, ComboBox)
                        Select Case ctrl.Name
                            Case Else
                                ' Combo boxes take the word directly as the item index.
                                .SelectedIndex = value
                        End Select
                    End With
            End Select
        Catch
            ' Shows the failing control's name, then resets the control by type to 0, index 0 or
            ' the text Fehler.
            MsgBox(ctrl.Name)
            Select Case strCtrlType
                Case "NumericUpDown"
                    CType(ctrl, NumericUpDown).Value = 0
                Case "TextBox"
                    CType(ctrl, TextBox).Text = "Fehler"
                Case "ComboBox"
                    CType(ctrl, ComboBox).SelectedIndex = 0
            End Select
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Inverse of WriteValueToCtrl: the displayed value times 10, so 21.5 becomes 215. A result of
    ''' 0 also stands for an unmatched control type or a caught exception.
    ''' </summary>
    Public Function ReadValueFromCtrl(ByVal ctrl As Control) As Integer
        Dim strCtrlType As String = TypeName(ctrl)
        Try
            Select Case strCtrlType
                Case "NumericUpDown"
                    With CType(ctrl, NumericUpDown)
                        Select Case .Name
                            Case "nudSetPointAfterReset"
                                Return ConvertShortToUShort(.Value * 10)
                            Case "nudSetPointRange"
                                Return ConvertShortToUShort(.Value * 10)
                            Case "nudSetPointStepRange"
                                Return ConvertShortToUShort(.Value * 10)
                            Case "nudSetPointOffsetInput"
                                Return ConvertShortToUShort(.Value * 10)
                            Case "nudSetPointBaseInput"
                                ' Anything outside 0.0 to 50.0, such as the -1 written for an
                                ' invalid word, is read back as 65535.
                                If .Value >= 0 And .Value <= 50.0 Then
                                    Return ConvertShortToUShort(.Value * 10)
                                Else
                                    Return 65535
                                End If
                            Case Else
                                ' CUShort raises on a negative product, which lands in the Catch
                                ' and returns 0.
                                Return CUShort(.Value * 10)
                        End Select
                    End With
                Case "ComboBox"
                    With CType(ctrl, ComboBox)
                        Select Case ctrl.Name
                            Case Else
                                ' With no selection the index is -1, which overflows CUShort and
                                ' likewise returns 0 through the Catch.
                                Return CUShort(.SelectedIndex)
                        End Select
                    End With
            End Select
        Catch
            MsgBox(ctrl.Name)
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Returns True only for the offset and base input spinners, and only while their flag shows a
    ''' change since the last WriteValueToCtrl; every other control gives False.
    ''' </summary>
    Public Function CheckValueFromCtrl(ByVal ctrl As Control) As Boolean
        Dim strCtrlType As String = TypeName(ctrl)
        Try
            If strCtrlType = "NumericUpDown" Then
                With CType(ctrl, NumericUpDown)
                    Select Case .Name
                        Case "nudSetPointOffsetInput"
                            If SetPointOffsetInput_ValueChanged Then
                                Return True 'nur senden wenn der eintrag verändert wurde
                            End If
                        Case "nudSetPointBaseInput"
                            If SetPointBaseInput_ValueChanged Then
                                Return True 'nur senden wenn der eintrag verändert wurde
                            End If
                    End Select
                End With
            End If
            Return False
        Catch
            MsgBox(ctrl.Name)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Limits are widened before converting so the new values fit: 50 °C maps to 122 °F, and a 10
    ''' degree range maps to 18, under the new maximum of 20.
    ''' </summary>
    Public Sub SetLimitsToFahrenheit()
        With Me
            .nudSetPointAfterReset.Minimum = 0
            .nudSetPointAfterReset.Maximum = 122
            .nudSetPointAfterReset.Increment = 0.1

            .nudSetPointRange.Minimum = 0
            .nudSetPointRange.Maximum = 20
            .nudSetPointRange.Increment = 0.1

            .nudSetPointStepRange.Minimum = 0
            .nudSetPointStepRange.Maximum = 20
            .nudSetPointStepRange.Increment = 0.1
            ' The setpoint uses ×9/5+32, e.g. 21 °C becomes 69.8 °F. Range and step are spans, so
            ' they use ×9/5 only, e.g. 5 becomes 9. The flag blocks a second conversion.
            If Not Me.SwitchToFahrenheit Then
                .nudSetPointAfterReset.Value = (.nudSetPointAfterReset.Value * 9) / 5 + 32
                .nudSetPointRange.Value = (.nudSetPointRange.Value * 9) / 5
                .nudSetPointStepRange.Value = (.nudSetPointStepRange.Value * 9) / 5
                Me.SwitchToFahrenheit = True
            End If
            ' Clearing this lets the next SetLimitsToCelsius convert back.
            Me.SwitchToCelsius = False
        End With
    End Sub
    Public Sub SetLimitsToCelsius()
        If Not Me.SwitchToCelsius Then
            With Me
                ' The value is converted while the Fahrenheit limits still hold, so 69.8 °F
                ' returns to 21 °C before Maximum narrows to 50. A value below 32 °F comes to the
                ' minimum, 0 °C. The flag stops a second call from converting again.
                .nudSetPointAfterReset.Value = Wandeln.LimitToRange(.nudSetPointAfterReset, ((.nudSetPointAfterReset.Value - 32) * 5) / 9)
                ' Range and step are spans, so they scale by 5/9 without the 32 offset: 18 becomes
                ' 10, which still fits the Celsius maximum of 10 set below.
                .nudSetPointRange.Value = (.nudSetPointRange.Value * 5) / 9
                .nudSetPointStepRange.Value = (.nudSetPointStepRange.Value * 5) / 9
                Me.SwitchToCelsius = True
            End With
        End If
        ' Clearing this lets a later SetLimitsToFahrenheit convert again.
        Me.SwitchToFahrenheit = False
        With Me
            .nudSetPointAfterReset.Minimum = 0
            .nudSetPointAfterReset.Maximum = 50
            .nudSetPointAfterReset.Increment = 0.1

            .nudSetPointRange.Minimum = 0
            .nudSetPointRange.Maximum = 10
            .nudSetPointRange.Increment = 0.1

            .nudSetPointStepRange.Minimum = 0
            .nudSetPointStepRange.Maximum = 10
            .nudSetPointStepRange.Increment = 0.1
        End With

    End Sub

    ''' <summary>
    ''' Disables the six editable controls together and leaves labels untouched; EnableControls
    ''' reverses exactly the same set.
    ''' </summary>
    Public Sub DisableControls()
        nudSetPointAfterReset.Enabled = False
        nudSetPointRange.Enabled = False
        nudSetPointStepRange.Enabled = False
        nudSetPointOffsetInput.Enabled = False
        nudSetPointBaseInput.Enabled = False
        cbSetOffsetBehaviour.Enabled = False
    End Sub

    Public Sub EnableControls()
        nudSetPointAfterReset.Enabled = True
        nudSetPointRange.Enabled = True
        nudSetPointStepRange.Enabled = True
        nudSetPointOffsetInput.Enabled = True
        nudSetPointBaseInput.Enabled = True
        cbSetOffsetBehaviour.Enabled = True
    End Sub

    ''' <summary>
    ''' Only SwitchToCelsius is reset here, not SwitchToFahrenheit. Texts are replaced only when the
    ''' global language ID is 1033; other languages keep the designer texts. Combo items 0 to 2 must
    ''' already exist, since Items.Item replaces entries rather than adding them.
    ''' </summary>
    Public Sub InitControls()

        Me.SwitchToCelsius = True
        If g_intLanguageLCID = 1033 Then
            lblHeaderStp.Text = "+Setpoint"
            lblConfigurationHeader.Text = "++Configuration register"
            lblInputHeader.Text = "++Holding register"
            lblOutputHeader.Text = "++Input register"

            lblSetPointAfterReset.Text = "Setpoint after reset"
            lblSetPointRange.Text = "Setpoint range"
            lblSetPointStepRange.Text = "Setpoint step range"
            lblSetPointOffsetInput.Text = "Setpoint offset"
            lblSetPointBaseInput.Text = "Setpoint base"
            lblSetPointHeatText.Text = "Setpoint heating"
            lblSetPointCoolText.Text = "Setpoint cooling"

            lblSetPointOffsetText.Text = "Setpoint offset"
            lblSetOffsetBehaviour.Text = "Setpoint offset behaviour at unoccupied"
            cbSetOffsetBehaviour.Items.Item(0) = "Keep"
            cbSetOffsetBehaviour.Items.Item(1) = "Reset"
            cbSetOffsetBehaviour.Items.Item(2) = "Save and restore"
            ' Selecting index 0 can raise SelectedIndexChanged and so set ParamChanged.
            cbSetOffsetBehaviour.SelectedIndex = 0
        End If


    End Sub

    ''' <summary>
    ''' Reformats the label to one decimal, e.g. "21" becomes "21.0", with CDbl parsing in the
    ''' current culture. The assignment raises TextChanged again, but by then the text already has
    ''' that format.
    ''' </summary>
    Private Sub lblSetPointHeatValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSetPointHeatValue.TextChanged
        lblSetPointHeatValue.Text = Format(CDbl(lblSetPointHeatValue.Text), "0.0")
    End Sub

    Private Sub lblSetPointCoolValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSetPointCoolValue.TextChanged
        lblSetPointCoolValue.Text = Format(CDbl(lblSetPointCoolValue.Text), "0.0")
    End Sub

    Private Sub lblSetPointOffsetValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSetPointOffsetValue.TextChanged
        lblSetPointOffsetValue.Text = Format(CDbl(lblSetPointOffsetValue.Text), "0.0")
    End Sub


    ''' <summary>
    ''' The configuration controls only mark ParamChanged and set no per-control flag, so
    ''' CheckValueFromCtrl never reports them.
    ''' </summary>
    Private Sub nudSetPointAfterReset_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSetPointAfterReset.ValueChanged
        ParamChanged = True
    End Sub

    Private Sub nudSetPointRange_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSetPointRange.ValueChanged
        ParamChanged = True
    End Sub

    Private Sub nudSetPointStepRange_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSetPointStepRange.ValueChanged
        ParamChanged = True
    End Sub
    Private Sub cbSetOffsetBehaviour_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSetOffsetBehaviour.SelectedIndexChanged
        ParamChanged = True
    End Sub

    ''' <summary>
    ''' The bold font marks an edit not yet reloaded; WriteValueToCtrl sets the regular font again.
    ''' </summary>
    Private Sub nudSetPointOffsetInput_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSetPointOffsetInput.ValueChanged
        ValueChanged = True
        SetPointOffsetInput_ValueChanged = True
        nudSetPointOffsetInput.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
    End Sub

    Private Sub nudSetPointBaseInput_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudSetPointBaseInput.ValueChanged
        ValueChanged = True
        SetPointBaseInput_ValueChanged = True
        nudSetPointBaseInput.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Reads g_swVersion at call time, so visibility follows the version known when this is called
    ''' and needs another call after it changes.
    ''' </summary>
    Public Sub SetVersionDependentControlItems()
        ' The offset behaviour setting is shown only for firmware 1.5.x and later.
        If g_swVersion >= T_SW_VERSIONS.VERSION_1_5_x Then
            cbSetOffsetBehaviour.Visible = True
            lblSetOffsetBehaviour.Visible = True
        Else
            cbSetOffsetBehaviour.Visible = False
            lblSetOffsetBehaviour.Visible = False
        End If
    End Sub

End Class
