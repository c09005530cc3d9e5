''' <summary>
''' Shows raw UInt16 register values in the display-settings controls of this user control and reads
''' them back, picking the conversion by each control's runtime type name and its Name.
''' WriteValueToCtrl and ReadValueFromCtrl are the two directions, and CheckValueFromCtrl tells a
''' caller which fields to send. Event handlers mark user edits in the public flags: ParamChanged
''' for configuration fields, and ValueChanged plus a per-field flag and bold font for the clock,
''' date and alarm fields. WriteValueToCtrl clears those per-field flags again, so loaded values
''' look unchanged. InitControls and SetVersionDependentControlItems set English texts and item
''' lists from g_intLanguageLCID and g_swVersion, and both rebuild the main-screen list, so
''' whichever runs last decides its entries.
''' </summary>
Public Class uctlDisplay

    ''' <summary>
    ''' The per-field flags are set to True by the event handlers and by ReadValueFromCtrl, and
    ''' cleared by WriteValueToCtrl. ValueChanged and ParamChanged are only ever set to True in this
    ''' class, so a caller has to clear them.
    ''' </summary>
    Public ValueChanged, Alarm_ValueChanged, Hour_ValueChanged, Minute_ValueChanged, Day_ValueChanged, Month_ValueChanged, Year_ValueChanged, ParamChanged As Boolean
    Dim utfDeviceCode As New UserTextField


    ''' <summary>
    ''' Builds the designer controls first, then stores three texts in utfDeviceCode at indices 0 to
    ''' 2.
    ''' </summary>
    Sub New()

        Me.InitializeComponent()
        utfDeviceCode.ChangeSize(2)
        utfDeviceCode(0) = "Fancoil"
        utfDeviceCode(1) = "HC 6WV Thermostat"
        utfDeviceCode(2) = "Nicht spezifiziert"

    End Sub

    ''' <summary>
    ''' Writes one raw value into ctrl and returns True, or False after any exception, when a
    ''' fallback value has been written instead. Scaling depends on the field: brightness and clock
    ''' fields are copied as they are, the year is offset by 2000, and other numeric fields and
    ''' texts are divided by 10.
    ''' </summary>
    Public Function WriteValueToCtrl(ByVal ctrl As System.Windows.Forms.Control, ByVal value As UInt16) As Boolean
        ' TypeName gives the exact runtime class name, so a control derived from one of these
        ' classes matches no case and is left as it is.
        Dim ctrlType As String = TypeName(ctrl)

        Try

            Select Case ctrlType
                Case "NumericUpDown"
                    Dim nud As NumericUpDown = ctrl
                    Select Case ctrl.Name
                        ' A value outside the control's Minimum and Maximum throws, and the Catch
                        ' block then writes its fallback.
                        Case "nudBrightnessRing" : nud.Value = value
                        Case "nudBrightnessLCD" : nud.Value = value
                        Case "nudHour"
                            ' Setting Value raises nudHour_ValueChanged when the value differs,
                            ' and that handler sets this flag and the bold font. They are reset
                            ' after it, so a value from the device counts as unchanged.
                            nud.Value = value
                            Hour_ValueChanged = False
                            nudHour.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Regular)
                        Case "nudMinute"
                            nud.Value = value
                            Minute_ValueChanged = False
                            nudMinute.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Regular)
                        Case "nudDay"
                            nud.Value = value
                            Day_ValueChanged = False
                            nudDay.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Regular)
                        Case "nudMonth"
                            nud.Value = value
                            Month_ValueChanged = False
                            nudMonth.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Regular)
                        Case "nudYear"
                            ' The stored year counts from 2000: 24 is shown as 2024.
                            nud.Value = value + 2000
                            Year_ValueChanged = False
                            nudYear.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Regular)
                        Case Else
                            ' The division is floating point, so 215 becomes 21.5 before
                            ' Wandeln.LimitToRange is applied with this control.
                            nud.Value = Wandeln.LimitToRange(nud, value / 10)

                    End Select
                Case "Label"
                    Dim lbl As Label = ctrl
                    Select Case ctrl.Name
                        Case Else
                            ' The result of Wandeln.ConvertUShortToShort is divided by 10 and
                            ' shown as text, so a stored 215 would read 21.5 if that call returned
                            ' it unchanged.
                            lbl.Text = Wandeln.ConvertUShortToShort(value) / 10
                    End Select
                Case "TextBox"
                    Dim tbx As TextBox = ctrl
                    Select Case ctrl.Name
                        Case Else
                            tbx.Text = Wandeln.ConvertUShortToShort(value) / 10
                    End Select
                Case "ComboBox"
                    Dim cbx As ComboBox = ctrl
                    Select Case ctrl.Name
                        Case "cbxAlarm"
                            ' A value past the last item cannot be selected; index 0 is chosen and
                            ' the control name is shown as the only notice.
                            If value > cbx.Items.Count - 1 Then
                                cbx.SelectedIndex = 0
                                MsgBox(ctrl.Name)
                            Else
                                cbx.SelectedIndex = value
                            End If
                            Alarm_ValueChanged = False
                            cbxAlarm.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Regular)
                        Case Else

                            If value > cbx.Items.Count - 1 Then
                                cbx.SelectedIndex = 0
                                MsgBox(ctrl.Name)
                            Else
                                cbx.SelectedIndex = value
                            End If

                    End Select
                Case "CheckBox"
                    Dim cbx As CheckBox = ctrl
                    ' Any nonzero value checks the box, so 1 and 255 both show as checked.
                    If value = 0 Then
                        cbx.Checked = False
                    Else
                        cbx.Checked = True
                    End If
            End Select


        Catch

            ' Any exception from the conversions above ends here. A Label has no fallback case, so
            ' it keeps its previous text.
            MsgBox(ctrl.Name)

            Select Case ctrlType
                Case "NumericUpDown"
                    ' 0, or the nearest value the field takes, such as 2000 for the year.
                    CType(ctrl, NumericUpDown).Value = Wandeln.LimitToRange(ctrl, 0)
                Case "TextBox"

                    CType(ctrl, TextBox).Text = "Fehler"
                Case "ComboBox"
                    CType(ctrl, ComboBox).SelectedIndex = 0
            End Select
            WriteValueToCtrl = False
            Exit Function
        End Try

        ' Also reached for control types that match no case above; they are left unchanged and
        ' still count as success.
        WriteValueToCtrl = True

    End Function

    ''' <summary>
    ''' Returns the value to store for ctrl, scaled the reverse way from WriteValueToCtrl. It
    ''' returns 0 for a Label, a TextBox or any other unlisted type, and also after an exception.
    ''' </summary>
    Public Function ReadValueFromCtrl(ByVal ctrl As System.Windows.Forms.Control) As Integer
        Dim ctrlType As String = TypeName(ctrl)
        Dim datNow As DateTime

        ' Every call, whatever ctrl is, first puts the current PC clock into the five date and
        ' time fields and marks them changed. A read of those fields therefore returns the clock
        ' at the time of the call, not what was shown. Where a value differs, the ValueChanged
        ' handlers also run and set ValueChanged and the bold font.
        datNow = DateTime.Now
        Me.nudHour.Value = datNow.Hour
        Hour_ValueChanged = True
        Me.nudMinute.Value = datNow.Minute
        Minute_ValueChanged = True
        Me.nudDay.Value = datNow.Day
        Day_ValueChanged = True
        Me.nudMonth.Value = datNow.Month
        Month_ValueChanged = True
        Me.nudYear.Value = datNow.Year
        Year_ValueChanged = True

        Try

            Select Case ctrlType
                Case "NumericUpDown"
                    Dim nud As NumericUpDown = ctrl
                    Select Case ctrl.Name
                        ' Convert.ToUInt16 rounds a Decimal to the nearest whole number and throws
                        ' OverflowException outside 0 to 65535.
                        Case "nudBrightnessRing" : Return Convert.ToUInt16(nud.Value)
                        Case "nudBrightnessLCD" : Return Convert.ToUInt16(nud.Value)
                        Case "nudHour" : Return Convert.ToUInt16(nud.Value)
                        Case "nudMinute" : Return Convert.ToUInt16(nud.Value)
                        Case "nudDay" : Return Convert.ToUInt16(nud.Value)
                        Case "nudMonth" : Return Convert.ToUInt16(nud.Value)
                        ' 2024 gives 24. A year below 2000 gives a negative number, which
                        ' overflows, so the Catch block makes the method return 0.
                        Case "nudYear" : Return Convert.ToUInt16(nud.Value - 2000)
                        ' 21.5 gives 215, the inverse of the division by 10 in WriteValueToCtrl.
                        ' Convert.ToInt32 rounds any digit left after the decimal point.
                        Case Else : Return Convert.ToInt32(nud.Value * 10)
                    End Select
                Case "ComboBox"
                    Dim cbx As ComboBox = ctrl
                    Select Case ctrl.Name
                        ' The selected index is turned into the stored value by
                        ' calculateFormatHourValue (index 1 gives 64), and the returned String is
                        ' then converted with CUShort.
                        Case "cbFormatHour" : Return CUShort(calculateFormatHourValue(cbx.SelectedIndex))
                        ' With nothing selected, SelectedIndex is -1, so CUShort overflows and the
                        ' method returns 0 through the Catch block.
                        Case Else : Return CUShort(cbx.SelectedIndex)
                    End Select
                Case "CheckBox"
                    Dim cbx As CheckBox = ctrl
                    ' Checked is -1 when True in Visual Basic, and unary minus binds before And,
                    ' so checked gives 1 and unchecked gives 0.
                    Return -cbx.Checked And 1
            End Select


        Catch

            ' After the message the method falls through to Return 0.
            MsgBox(ctrl.Name)

        End Try

        Return 0

    End Function

    ''' <summary>
    ''' The five date and time fields always return True, and the alarm returns True only while
    ''' Alarm_ValueChanged is set. Every other control reaches End Function without a Return and so
    ''' gets the default, False.
    ''' </summary>
    Public Function CheckValueFromCtrl(ByVal ctrl As System.Windows.Forms.Control) As Boolean
        Dim ctrlType As String = TypeName(ctrl)

        Try
            Select Case ctrlType
                Case "NumericUpDown"
                    Select Case ctrl.Name
                        Case "nudHour" : Return True
                        Case "nudMinute" : Return True
                        Case "nudDay" : Return True
                        Case "nudMonth" : Return True
                        Case "nudYear" : Return True
                    End Select

                Case "ComboBox"
                    Select Case ctrl.Name
                        Case "cbxAlarm"
                            If Alarm_ValueChanged = True Then Return True
                        Case Else

                    End Select
            End Select


        Catch

            MsgBox(ctrl.Name)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Turns a stored value into a list index. Only 64 gives 1, and every other value, 0 included,
    ''' gives 0, returned as a String.
    ''' </summary>
    Public Function calculateFormatHourIndex(ByVal v As Integer) As String

        Select Case v

            Case 0
                calculateFormatHourIndex = 0

            Case 64
                calculateFormatHourIndex = 1

            Case Else
                calculateFormatHourIndex = 0

        End Select

    End Function

    ''' <summary>
    ''' Inverse of calculateFormatHourIndex: index 1 gives 64 and any other index gives 0. A stored
    ''' 64 survives the round trip, while a stored 3 comes back as 0.
    ''' </summary>
    Public Function calculateFormatHourValue(ByVal v As Integer) As String

        Select Case v

            Case 0
                calculateFormatHourValue = 0

            Case 1
                calculateFormatHourValue = 64

            Case Else
                calculateFormatHourValue = 0

        End Select

    End Function

    ''' <summary>
    ''' Disables the same fifteen input controls that EnableControls turns back on.
    ''' </summary>
    Public Sub DisableControls()

        Me.nudBrightnessRing.Enabled = False
        Me.nudBrightnessLCD.Enabled = False
        Me.nudHour.Enabled = False
        Me.nudMinute.Enabled = False
        Me.nudDay.Enabled = False
        Me.nudMonth.Enabled = False
        Me.nudYear.Enabled = False
        Me.cbShowMainScreen.Enabled = False
        Me.cbShowSetpointAdjustment.Enabled = False
        Me.cbFooterSymbol1.Enabled = False
        Me.cbFooterSymbol2.Enabled = False
        Me.cbFooterSymbol3.Enabled = False
        Me.cbFooterSymbol4.Enabled = False
        Me.cbFooterSymbol5.Enabled = False
        Me.cbxAlarm.Enabled = False

    End Sub

    Public Sub EnableControls()

        Me.nudBrightnessRing.Enabled = True
        Me.nudBrightnessLCD.Enabled = True
        Me.nudHour.Enabled = True
        Me.nudMinute.Enabled = True
        Me.nudDay.Enabled = True
        Me.nudMonth.Enabled = True
        Me.nudYear.Enabled = True
        Me.cbShowMainScreen.Enabled = True
        Me.cbShowSetpointAdjustment.Enabled = True
        Me.cbFooterSymbol1.Enabled = True
        Me.cbFooterSymbol2.Enabled = True
        Me.cbFooterSymbol3.Enabled = True
        Me.cbFooterSymbol4.Enabled = True
        Me.cbFooterSymbol5.Enabled = True
        Me.cbxAlarm.Enabled = True

    End Sub


    ''' <summary>
    ''' Only LCID 1033 (English) changes anything; every other language leaves the texts and items
    ''' as they are.
    ''' </summary>
    Public Sub InitControls()

        If g_intLanguageLCID = 1033 Then

            'Texte für Englische Programmversion

            'Label:
            lblHeaderCom.Text = "+Display"
            lblConfigurationHeader.Text = "++Configuration register"
            lblInputHeader.Text = "++Holding register"
            lblOutputHeader.Text = "++Input register"

            lblShowMainScreen.Text = "Main screen"
            lblFooterSymbol1.Text = "Display Symbol 1"
            lblFooterSymbol2.Text = "Display Symbol 2"
            lblFooterSymbol3.Text = "Display Symbol 3"
            lblFooterSymbol4.Text = "Display Symbol 4"
            lblFooterSymbol5.Text = "Display Symbol 5"
            lblBrightnessRing.Text = "Brightnes ring"
            lblBrightnessLCD.Text = "Brightness LCD"
            lblAlarm.Text = "Alarm"
            lblTime.Text = "Time"
            lblDate.Text = "Date"

            'combobox

            Dim selIndex As Short = cbShowMainScreen.SelectedIndex
            ' Clear drops the selection, so the index saved just above is set again after the two
            ' entries are added. This can raise SelectedIndexChanged and set ParamChanged. It also
            ' shrinks a three-entry list built by SetVersionDependentControlItems back to two
            ' entries.
            cbShowMainScreen.Items.Clear()
            cbShowMainScreen.Items.Add("Room temperature")
            cbShowMainScreen.Items.Add("Setpoint")
            cbShowMainScreen.SelectedIndex = selIndex

            ' Entries are replaced in place, which needs at least six existing items in each
            ' footer list. The selection index is kept.
            cbFooterSymbol1.Items(0) = "No symbol"
            cbFooterSymbol1.Items(1) = "Heat/Cool"
            cbFooterSymbol1.Items(2) = "Occupancy"
            cbFooterSymbol1.Items(3) = "Window/dewpoint "
            cbFooterSymbol1.Items(4) = "Fan stage"
            cbFooterSymbol1.Items(5) = "TC Period"

            cbFooterSymbol2.Items(0) = "No symbol"
            cbFooterSymbol2.Items(1) = "Heat/Cool"
            cbFooterSymbol2.Items(2) = "Occupancy"
            cbFooterSymbol2.Items(3) = "Window/dewpoint "
            cbFooterSymbol2.Items(4) = "Fan stage"
            cbFooterSymbol2.Items(5) = "TC Period"

            cbFooterSymbol3.Items(0) = "No symbol"
            cbFooterSymbol3.Items(1) = "Heat/Cool"
            cbFooterSymbol3.Items(2) = "Occupancy"
            cbFooterSymbol3.Items(3) = "Window/dewpoint "
            cbFooterSymbol3.Items(4) = "Fan stage"
            cbFooterSymbol3.Items(5) = "TC Period"

            cbFooterSymbol4.Items(0) = "No symbol"
            cbFooterSymbol4.Items(1) = "Heat/Cool"
            cbFooterSymbol4.Items(2) = "Occupancy"
            cbFooterSymbol4.Items(3) = "Window/dewpoint "
            cbFooterSymbol4.Items(4) = "Fan stage"
            cbFooterSymbol4.Items(5) = "TC Period"

            cbFooterSymbol5.Items(0) = "No symbol"
            cbFooterSymbol5.Items(1) = "Heat/Cool"
            cbFooterSymbol5.Items(2) = "Occupancy"
            cbFooterSymbol5.Items(3) = "Window/dewpoint "
            cbFooterSymbol5.Items(4) = "Fan stage"
            cbFooterSymbol5.Items(5) = "TC Period"

            ' Replaced in place, so at least three items are needed.
            ' SetVersionDependentControlItems later names the second entry "Setpoint" instead of
            ' "Base".
            cbShowSetpointAdjustment.Items(0) = "Offset"
            cbShowSetpointAdjustment.Items(1) = "Base"
            cbShowSetpointAdjustment.Items(2) = "Stages"


        Else
            'Texte für Deutsche Programmversion

        End If


    End Sub


    ''' <summary>
    ''' Configuration edits only raise ParamChanged. They do not change the font or the per-field
    ''' flags.
    ''' </summary>
    Private Sub nudBrightnessRing_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudBrightnessRing.ValueChanged
        ParamChanged = True

    End Sub
    Private Sub nudBrightnessLCD_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudBrightnessLCD.ValueChanged
        ParamChanged = True
    End Sub
    Private Sub cbShowMainScreen_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbShowMainScreen.SelectedIndexChanged
        ParamChanged = True
    End Sub

    Private Sub cbShowSetpointAdjustment_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbShowSetpointAdjustment.SelectedIndexChanged
        ParamChanged = True
    End Sub
    Private Sub cbFooterSymbol1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFooterSymbol1.SelectedIndexChanged
        ParamChanged = True
    End Sub
    Private Sub cbFooterSymbol2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFooterSymbol2.SelectedIndexChanged
        ParamChanged = True
    End Sub
    Private Sub cbFooterSymbol3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFooterSymbol3.SelectedIndexChanged
        ParamChanged = True
    End Sub
    Private Sub cbFooterSymbol4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFooterSymbol4.SelectedIndexChanged
        ParamChanged = True
    End Sub
    Private Sub cbFooterSymbol5_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFooterSymbol5.SelectedIndexChanged
        ParamChanged = True
    End Sub
    ''' <summary>
    ''' The date and time handlers also run when code sets Value to a different number. That is why
    ''' WriteValueToCtrl clears the flag and font right afterwards.
    ''' </summary>
    Private Sub nudHour_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudHour.ValueChanged
        ValueChanged = True
        Hour_ValueChanged = True
        nudHour.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Bold)
    End Sub
    Private Sub nudMinute_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMinute.ValueChanged
        ValueChanged = True
        Minute_ValueChanged = True
        nudMinute.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Bold)
    End Sub
    Private Sub nudDay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDay.ValueChanged

        ValueChanged = True
        Day_ValueChanged = True
        nudDay.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Bold)
    End Sub
    Private Sub nudMonth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudMonth.ValueChanged
        ValueChanged = True
        Month_ValueChanged = True
        nudMonth.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Bold)
    End Sub
    Private Sub nudYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudYear.ValueChanged
        ValueChanged = True
        Year_ValueChanged = True
        nudYear.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Bold)
    End Sub
    ''' <summary>
    ''' The alarm is tracked through CheckedChanged, unlike the other fields, and it drives the
    ''' result of CheckValueFromCtrl for cbxAlarm.
    ''' </summary>
    Private Sub cbxAlarm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxAlarm.CheckedChanged
        ValueChanged = True
        Alarm_ValueChanged = True
        cbxAlarm.Font = New Drawing.Font("Tahoma", 8.25, FontStyle.Bold)
    End Sub
    Private Sub cbParamMenuEnable_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ParamChanged = True

    End Sub

    ''' <summary>
    ''' Shows or hides fields and rebuilds list entries according to g_swVersion. Each list is
    ''' filled with German entries first, and for LCID 1033 these are overwritten in place with
    ''' English texts.
    ''' </summary>
    Public Sub SetVersionDependentControlItems()
        Dim selIndex As Short
        ' Setpoint adjustment is shown only from firmware 1.1.x on.
        If g_swVersion < T_SW_VERSIONS.VERSION_1_1_x Then
            lblShowSetpointAdjustment.Visible = False
            cbShowSetpointAdjustment.Visible = False
        Else
            lblShowSetpointAdjustment.Visible = True
            cbShowSetpointAdjustment.Visible = True
            ' In English the list is rebuilt and its selection reset to 0, so any previous choice
            ' is lost. Other languages keep the existing entries.
            If g_intLanguageLCID = 1033 Then
                lblShowSetpointAdjustment.Text = "Show setpoint adjustment"
                cbShowSetpointAdjustment.Items.Clear()
                cbShowSetpointAdjustment.Items.Add("Offset")
                cbShowSetpointAdjustment.Items.Add("Setpoint")
                cbShowSetpointAdjustment.Items.Add("Stages")
                cbShowSetpointAdjustment.SelectedIndex = 0

            End If
        End If


        ' Before firmware 1.2.x the main screen offers two entries and the selection is forced
        ' to 0.
        If g_swVersion < T_SW_VERSIONS.VERSION_1_2_x Then
            selIndex = 0
            cbShowMainScreen.Items.Clear()
            cbShowMainScreen.Items.Add("Raumtemperatur")
            cbShowMainScreen.Items.Add("Sollwert")
            cbShowMainScreen.SelectedIndex = selIndex

            ' The German entries just added are replaced in place by their English texts, and the
            ' selection stays at 0.
            If g_intLanguageLCID = 1033 Then
                cbShowMainScreen.Items(0) = "Room temperature"
                cbShowMainScreen.Items(1) = "Setpoint"
                lblShowSetpointAdjustment.Text = "Show setpoint adjustment"

            End If
        Else

            ' From firmware 1.2.x there are three entries and the previous selection is kept.
            ' Index 2 is valid only in this branch.
            selIndex = cbShowMainScreen.SelectedIndex
            cbShowMainScreen.Items.Clear()
            cbShowMainScreen.Items.Add("Raumtemperatur")
            cbShowMainScreen.Items.Add("Sollwert absolut")
            cbShowMainScreen.Items.Add("Sollwert relativ")
            ' If nothing was selected, selIndex is -1 and the list stays without a selection.
            cbShowMainScreen.SelectedIndex = selIndex

            If g_intLanguageLCID = 1033 Then
                cbShowMainScreen.Items(0) = "Room temperature"
                cbShowMainScreen.Items(1) = "Setpoint"
                cbShowMainScreen.Items(2) = "Offset"
            End If

        End If

    End Sub

End Class
