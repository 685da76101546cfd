''' <summary>
''' Edits one expansion analog-input channel's settings, held in one of three shared config tables
''' picked by SensorType. Each channel owns a block of 49 table entries starting at channel number ×
''' 49. ReadValue copies that block into the controls when the form loads, and WriteValue copies the
''' controls back when it closes. When the form is re-enabled, the shared ReadValueFlag decides
''' which of the two runs. The sensor-kind combo sets the curve list and the units of the threshold
''' fields, and the curve button passes the channel's curve offsets to a curve editor through the
''' shared CurveDefine record.
''' </summary>
Public Class Frm_EXPSensor

    ''' <summary>
    ''' Set when the last ReadValue stopped part way, so the controls do not match the table.
    ''' </summary>
    Private ReadFailed As Boolean = False

    ''' <summary>
    ''' Runs each time the Enabled property changes, but acts only when the form becomes enabled
    ''' again. ReadValueFlag is shared state set outside this form: True reloads the controls from
    ''' the table, and False pushes the current controls into it. A disabled-then-enabled cycle
    ''' therefore either discards or commits the user's edits.
    ''' </summary>
    Private Sub Frm_EXPSensor_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing commits the form's state to the table unless the last load failed. There is no
    ''' cancel path.
    ''' </summary>
    Private Sub Frm_EXPSensor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' WriteValue itself returns at once when ReadFailed is set, so this handler needs no check
        ' of its own.
        WriteValue()
    End Sub

    Private Sub Frm_EXPSensor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The group caption comes from the shared top label, and Button1_Click passes the same
        ' text on as the curve window's caption.
        GroupBox1.Text = NorleNix.Common.TopLable.Text

        '此处过载.添加下拉列表
        AddComboItem(ComboBox0, ParaSet_8510.Sensor_Type_C, ParaSet_8510.Sensor_Type_TW, ParaSet_8510.Sensor_Type_E)
        ' ComboBox1 starts with the temperature list. ComboBox0_SelectedIndexChanged swaps in the
        ' pressure or level list when ReadValue sets the sensor kind.
        AddComboItem(ComboBox1, ParaSet_8510.Temperature_C, ParaSet_8510.Temperature_TW, ParaSet_8510.Temperature_E)

        ' All five action combos get the same list, so a stored action index means the same action
        ' in every alarm group.
        AddComboItem(ComboBox2, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(ComboBox4, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(ComboBox3, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(ComboBox5, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(ComboBox6, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        ' The lists must be filled before ReadValue runs. ReadValue assigns SelectedIndex from the
        ' table, and WinForms throws when the index is at or beyond the item count.
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Maps the channel's block into the controls. For the two 24-input tables the base is
    ''' FlexSensor_Num × 49, and the fields sit at base+8 (sensor kind), base+9 (curve) and four
    ''' alarm groups of five entries each: enable, set, return, delay, action. The groups occupy
    ''' 11–15, 16–20, 21–25 and 26–30. For FlexSensor_Num = 2 the base is 98, so the sensor kind is
    ''' entry 106 and the first alarm's action is entry 113.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Cleared at the start of every load, so a later successful load lets WriteValue run
            ' again.
            ReadFailed = False

            ' A SensorType matching none of the three branches leaves every control and ReadFailed
            ' untouched, and WriteValue then writes nothing either.
            If SensorType = _SensorType.EXPAIN24_1 Then

                ' The sensor kind is set before the curve index. Its change handler loads
                ' ComboBox1 with the list for that kind, so the stored curve index is then checked
                ' against the right list.
                ComboBox0.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 8).IndataValue
                ComboBox1.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 9).IndataValue

                ComboBox2.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 10).IndataValue
                ' Only a stored 1 checks the box, and any other value unchecks it. A change of
                ' state also runs the CheckedChanged handler, which enables or disables that
                ' alarm's panel.
                CheckBox1.Checked = IIf((BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 11).IndataValue = 1), True, False)
                ' The action entry comes fifth in each group (offset 15) even though it is filled
                ' before the set, return and delay fields. The table order is what matters, not
                ' the order of these lines.
                ComboBox4.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 15).IndataValue
                EditConfig1.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 12).IndataValue
                EditConfig_1.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 13).IndataValue
                EditConfig2.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 14).IndataValue
                CheckBox2.Checked = IIf((BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 16).IndataValue = 1), True, False)
                ' Second alarm group: enable at 16, set 17, return 18, delay 19, action 20.
                ComboBox3.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 20).IndataValue
                EditConfig3.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 17).IndataValue
                EditConfig_2.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 18).IndataValue
                EditConfig4.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 19).IndataValue
                CheckBox3.Checked = IIf((BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 21).IndataValue = 1), True, False)
                ' Third alarm group, offsets 21 to 25, keeping the same five-entry pattern.
                ComboBox5.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 25).IndataValue
                EditConfig5.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 22).IndataValue
                EditConfig6.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 23).IndataValue
                EditConfig7.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 24).IndataValue
                CheckBox4.Checked = IIf((BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 26).IndataValue = 1), True, False)
                ' Fourth alarm group, offsets 26 to 30.
                ComboBox6.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 30).IndataValue
                EditConfig8.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 27).IndataValue
                EditConfig9.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 28).IndataValue
                EditConfig10.CValue = BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 29).IndataValue
                ' The custom name starts at offset 47, with 10 passed as the length argument.
                ' Offsets 31 to 46 are the curve X and Y bases that Button1_Click hands to the
                ' curve editor. For FlexSensor_Num = 1 the name starts at entry 96.
                TextBox1.Text = stringFromConfig(BigConfig_EXPAIN24_1, CShort(47 + (FlexSensor_Num * 49)), 10, False)

            ElseIf SensorType = _SensorType.EXPAIN24_2 Then

                ' Same offsets as the first 24-input table, only against the second table object,
                ' so a change to one branch must be mirrored in the other.
                ComboBox0.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 8).IndataValue
                ComboBox1.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 9).IndataValue

                ComboBox2.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 10).IndataValue
                CheckBox1.Checked = IIf((BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 11).IndataValue = 1), True, False)
                ComboBox4.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 15).IndataValue
                EditConfig1.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 12).IndataValue
                EditConfig_1.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 13).IndataValue
                EditConfig2.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 14).IndataValue
                CheckBox2.Checked = IIf((BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 16).IndataValue = 1), True, False)
                ComboBox3.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 20).IndataValue
                EditConfig3.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 17).IndataValue
                EditConfig_2.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 18).IndataValue
                EditConfig4.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 19).IndataValue
                CheckBox3.Checked = IIf((BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 21).IndataValue = 1), True, False)
                ComboBox5.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 25).IndataValue
                EditConfig5.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 22).IndataValue
                EditConfig6.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 23).IndataValue
                EditConfig7.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 24).IndataValue
                CheckBox4.Checked = IIf((BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 26).IndataValue = 1), True, False)
                ComboBox6.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 30).IndataValue
                EditConfig8.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 27).IndataValue
                EditConfig9.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 28).IndataValue
                EditConfig10.CValue = BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 29).IndataValue
                TextBox1.Text = stringFromConfig(BigConfig_EXPAIN24_2, CShort(47 + (FlexSensor_Num * 49)), 10, False)
            ElseIf SensorType = _SensorType.EXPAIN8 Then

                ' The 8-input table uses FlexSensor8 as its channel number, and every offset is 6
                ' lower than in the 24-input tables: kind at 2, curve at 3, alarm groups at 4–8,
                ' 9–13, 14–18 and 19–23. For FlexSensor8 = 1 the base is 49 and the sensor kind is
                ' entry 51.
                ComboBox0.SelectedIndex = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 2).IndataValue
                ComboBox1.SelectedIndex = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 3).IndataValue

                ComboBox2.SelectedIndex = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 4).IndataValue
                CheckBox1.Checked = IIf((BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 5).IndataValue = 1), True, False)
                ' In this table the first group's action sits at offset 9.
                ComboBox4.SelectedIndex = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 9).IndataValue
                EditConfig1.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 6).IndataValue
                EditConfig_1.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 7).IndataValue
                EditConfig2.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 8).IndataValue
                CheckBox2.Checked = IIf((BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 10).IndataValue = 1), True, False)
                ComboBox3.SelectedIndex = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 14).IndataValue
                EditConfig3.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 11).IndataValue
                EditConfig_2.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 12).IndataValue
                EditConfig4.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 13).IndataValue
                CheckBox3.Checked = IIf((BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 15).IndataValue = 1), True, False)
                ComboBox5.SelectedIndex = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 19).IndataValue
                EditConfig5.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 16).IndataValue
                EditConfig6.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 17).IndataValue
                EditConfig7.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 18).IndataValue
                CheckBox4.Checked = IIf((BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 20).IndataValue = 1), True, False)
                ComboBox6.SelectedIndex = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 24).IndataValue
                EditConfig8.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 21).IndataValue
                EditConfig9.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 22).IndataValue
                EditConfig10.CValue = BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 23).IndataValue
                ' The name starts at offset 41, again 6 below the 24-input layout. For FlexSensor8
                ' = 1 that is entry 90.
                TextBox1.Text = stringFromConfig(BigConfig_EXPAIN8, CShort(41 + (FlexSensor8 * 49)), 10, False)
            End If

        Catch ex As Exception
            ' Controls assigned before the failing line already hold table values and the rest
            ' keep their old contents. Setting the flag stops WriteValue from storing that mix
            ' back into the table.
            ReadFailed = True
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue. It uses the same table, the same base and the same offsets, and the
    ''' branches and offsets of the two methods must stay in step.
    ''' </summary>
    Private Sub WriteValue()
        ' Skips the whole write after a failed load, including writes triggered by closing or by a
        ' re-enable while ReadValueFlag is False.
        If ReadFailed Then Exit Sub
        Try

            If SensorType = _SensorType.EXPAIN24_1 Then

                ' Combo positions are stored as raw indexes, so the order of items that
                ' AddComboItem puts in each list decides what the stored numbers mean.
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 8).IndataValue = ComboBox0.SelectedIndex
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 9).IndataValue = ComboBox1.SelectedIndex

                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 10).IndataValue = ComboBox2.SelectedIndex
                ' A checked box is stored as 1 and an unchecked one as 0, which ReadValue maps
                ' back exactly.
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 11).IndataValue = IIf((CheckBox1.Checked = True), 1, 0)
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 15).IndataValue = ComboBox4.SelectedIndex
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 12).IndataValue = EditConfig1.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 13).IndataValue = EditConfig_1.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 14).IndataValue = EditConfig2.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 16).IndataValue = IIf((CheckBox2.Checked = True), 1, 0)
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 20).IndataValue = ComboBox3.SelectedIndex
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 17).IndataValue = EditConfig3.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 18).IndataValue = EditConfig_2.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 19).IndataValue = EditConfig4.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 21).IndataValue = IIf((CheckBox3.Checked = True), 1, 0)
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 25).IndataValue = ComboBox5.SelectedIndex
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 22).IndataValue = EditConfig5.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 23).IndataValue = EditConfig6.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 24).IndataValue = EditConfig7.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 26).IndataValue = IIf((CheckBox4.Checked = True), 1, 0)
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 30).IndataValue = ComboBox6.SelectedIndex
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 27).IndataValue = EditConfig8.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 28).IndataValue = EditConfig9.CValue
                BigConfig_EXPAIN24_1.ConfigList((FlexSensor_Num * 49) + 29).IndataValue = EditConfig10.CValue
                ' The name text goes back into the ten-entry area starting at offset 47, matching
                ' the call in ReadValue.
                string2Config(TextBox1.Text, BigConfig_EXPAIN24_1, CShort(47 + (FlexSensor_Num * 49)), 10)

            ElseIf SensorType = _SensorType.EXPAIN24_2 Then

                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 8).IndataValue = ComboBox0.SelectedIndex
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 9).IndataValue = ComboBox1.SelectedIndex

                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 10).IndataValue = ComboBox2.SelectedIndex
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 11).IndataValue = IIf((CheckBox1.Checked = True), 1, 0)
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 15).IndataValue = ComboBox4.SelectedIndex
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 12).IndataValue = EditConfig1.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 13).IndataValue = EditConfig_1.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 14).IndataValue = EditConfig2.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 16).IndataValue = IIf((CheckBox2.Checked = True), 1, 0)
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 20).IndataValue = ComboBox3.SelectedIndex
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 17).IndataValue = EditConfig3.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 18).IndataValue = EditConfig_2.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 19).IndataValue = EditConfig4.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 21).IndataValue = IIf((CheckBox3.Checked = True), 1, 0)
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 25).IndataValue = ComboBox5.SelectedIndex
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 22).IndataValue = EditConfig5.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 23).IndataValue = EditConfig6.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 24).IndataValue = EditConfig7.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 26).IndataValue = IIf((CheckBox4.Checked = True), 1, 0)
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 30).IndataValue = ComboBox6.SelectedIndex
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 27).IndataValue = EditConfig8.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 28).IndataValue = EditConfig9.CValue
                BigConfig_EXPAIN24_2.ConfigList((FlexSensor_Num * 49) + 29).IndataValue = EditConfig10.CValue
                string2Config(TextBox1.Text, BigConfig_EXPAIN24_2, CShort(47 + (FlexSensor_Num * 49)), 10)
            ElseIf SensorType = _SensorType.EXPAIN8 Then

                ' The 8-input table again uses FlexSensor8 and offsets 6 lower than the 24-input
                ' tables.
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 2).IndataValue = ComboBox0.SelectedIndex
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 3).IndataValue = ComboBox1.SelectedIndex

                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 4).IndataValue = ComboBox2.SelectedIndex
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 5).IndataValue = IIf((CheckBox1.Checked = True), 1, 0)
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 9).IndataValue = ComboBox4.SelectedIndex
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 6).IndataValue = EditConfig1.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 7).IndataValue = EditConfig_1.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 8).IndataValue = EditConfig2.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 10).IndataValue = IIf((CheckBox2.Checked = True), 1, 0)
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 14).IndataValue = ComboBox3.SelectedIndex
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 11).IndataValue = EditConfig3.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 12).IndataValue = EditConfig_2.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 13).IndataValue = EditConfig4.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 15).IndataValue = IIf((CheckBox3.Checked = True), 1, 0)
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 19).IndataValue = ComboBox5.SelectedIndex
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 16).IndataValue = EditConfig5.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 17).IndataValue = EditConfig6.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 18).IndataValue = EditConfig7.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 20).IndataValue = IIf((CheckBox4.Checked = True), 1, 0)
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 24).IndataValue = ComboBox6.SelectedIndex
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 21).IndataValue = EditConfig8.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 22).IndataValue = EditConfig9.CValue
                BigConfig_EXPAIN8.ConfigList((FlexSensor8 * 49) + 23).IndataValue = EditConfig10.CValue
                ' The name area starts at offset 41 for this table.
                string2Config(TextBox1.Text, BigConfig_EXPAIN8, CShort(41 + (FlexSensor8 * 49)), 10)
            End If

        Catch ex As Exception
            ' Entries written before the exception keep their new values. ReadFailed is not set
            ' here, so later writes still run.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets every caption on the form for the shared language setting. Load calls it before
    ''' ReadValue.
    ''' </summary>
    Public Sub Linguister()

        ' Language 0 gets Simplified Chinese and 2 gets Traditional Chinese. Any other value, 1
        ' included, falls through to English.
        If NorleNix.Common.Language = 0 Then
            Label_1.Text = "传感器选择"
            Label_2.Text = "自定义传感器名称"
            Label_3.Text = "曲线类型"
            Label_4.Text = "开路动作"
            CheckBox1.Text = "过高报警1"
            Label4.Text = "动作"
            ' The four alarm groups reuse the same three field names. Only the checkbox text tells
            ' the groups apart.
            EditConfig1.CName = "设置值"
            EditConfig_1.CName = "返回值"
            EditConfig2.CName = "延时值"
            CheckBox2.Text = "过高报警2"
            Label1.Text = "动作"
            EditConfig3.CName = "设置值"
            EditConfig_2.CName = "返回值"
            EditConfig4.CName = "延时值"
            CheckBox3.Text = "过低报警1"
            Label2.Text = "动作"
            EditConfig5.CName = "设置值"
            EditConfig6.CName = "返回值"
            EditConfig7.CName = "延时值"
            CheckBox4.Text = "过低报警2"
            Label3.Text = "动作"
            EditConfig8.CName = "设置值"
            EditConfig9.CName = "返回值"
            EditConfig10.CName = "延时值"
        ElseIf NorleNix.Common.Language = 2 Then
            Label_1.Text = "傳感器選擇"
            Label_2.Text = "自定義傳感器名稱"
            Label_3.Text = "曲綫類型"
            Label_4.Text = "開路動作"
            CheckBox1.Text = "過高報警1"
            Label4.Text = "動作"
            EditConfig1.CName = "設置值"
            EditConfig_1.CName = "返回值"
            EditConfig2.CName = "延時值"
            CheckBox2.Text = "過高報警2"
            Label1.Text = "動作"
            EditConfig3.CName = "設置值"
            EditConfig_2.CName = "返回值"
            EditConfig4.CName = "延時值"
            CheckBox3.Text = "過低報警1"
            Label2.Text = "動作"
            EditConfig5.CName = "設置值"
            EditConfig6.CName = "返回值"
            EditConfig7.CName = "延時值"
            CheckBox4.Text = "過低報警2"
            Label3.Text = "動作"
            EditConfig8.CName = "設置值"
            EditConfig9.CName = "返回值"
            EditConfig10.CName = "延時值"
        Else
            ' The English strings mirror the Chinese ones control for control, so a new control
            ' needs a caption in all three branches.
            Label_1.Text = "Sensor Select"
            Label_2.Text = "Sensor Name"
            Label_3.Text = "Curve Type"
            Label_4.Text = "Open Action"
            CheckBox1.Text = "Over Alarm 1"
            Label4.Text = "Action"
            EditConfig1.CName = "SetVal"
            EditConfig_1.CName = "Return"
            EditConfig2.CName = "Delay"
            CheckBox2.Text = "Over Alarm 2"
            Label1.Text = "Action"
            EditConfig3.CName = "SetVal"
            EditConfig_2.CName = "Return"
            EditConfig4.CName = "Delay"
            CheckBox3.Text = "Under Alarm 1"
            Label2.Text = "Action"
            EditConfig5.CName = "SetVal"
            EditConfig6.CName = "Return"
            EditConfig7.CName = "Delay"
            CheckBox4.Text = "Under Alarm 2"
            Label3.Text = "Action"
            EditConfig8.CName = "SetVal"
            EditConfig9.CName = "Return"
            EditConfig10.CName = "Delay"
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever the sensor kind changes, including when ReadValue assigns it. It loads the
    ''' matching curve list into ComboBox1 and sets range, unit and slider limits on the set and
    ''' return fields of all four alarm groups. The delay fields are left alone.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' Keeps the current curve choice so it can be restored after the list is loaded. Nothing
        ' selected (-1) is treated as 0.
        Dim i As Integer = ComboBox1.SelectedIndex
        If i = -1 Then i = 0
        Select Case ComboBox0.SelectedIndex
            Case 0
                ' Kind 0 disables Panel0 and Panel5, while kinds 1 to 3 enable them. Any index
                ' outside 0 to 3, including -1, changes nothing.
                Panel0.Enabled = False
                Panel5.Enabled = False
                AddComboItem(ComboBox1, ParaSet_8510.Temperature_C, ParaSet_8510.Temperature_TW, ParaSet_8510.Temperature_E)
                ' Guards against a list with fewer items. A previous choice of 3 against a
                ' two-item list falls back to 0, because SelectedIndex would throw at index 3.
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
                End If
                ' Every field gets 0 to 1000 °C. The range text, unit and slider limits are set
                ' together so the field stays self-consistent.
                EditConfig1.CRange = "(0-1000)°C" : EditConfig1.CUnit = "°C" : EditConfig1.CTrackMax = 1000.0 : EditConfig1.CTrackMin = 0.0
                EditConfig_1.CRange = "(0-1000)°C" : EditConfig_1.CUnit = "°C" : EditConfig_1.CTrackMax = 1000.0 : EditConfig_1.CTrackMin = 0.0
                EditConfig3.CRange = "(0-1000)°C" : EditConfig3.CUnit = "°C" : EditConfig3.CTrackMax = 1000.0 : EditConfig3.CTrackMin = 0.0
                EditConfig_2.CRange = "(0-1000)°C" : EditConfig_2.CUnit = "°C" : EditConfig_2.CTrackMax = 1000.0 : EditConfig_2.CTrackMin = 0.0
                EditConfig5.CRange = "(0-1000)°C" : EditConfig5.CUnit = "°C" : EditConfig5.CTrackMax = 1000.0 : EditConfig5.CTrackMin = 0.0
                EditConfig6.CRange = "(0-1000)°C" : EditConfig6.CUnit = "°C" : EditConfig6.CTrackMax = 1000.0 : EditConfig6.CTrackMin = 0.0
                EditConfig8.CRange = "(0-1000)°C" : EditConfig8.CUnit = "°C" : EditConfig8.CTrackMax = 1000.0 : EditConfig8.CTrackMin = 0.0
                EditConfig9.CRange = "(0-1000)°C" : EditConfig9.CUnit = "°C" : EditConfig9.CTrackMax = 1000.0 : EditConfig9.CTrackMin = 0.0
            Case 1
                Panel0.Enabled = True
                Panel5.Enabled = True
                AddComboItem(ComboBox1, ParaSet_8510.Temperature_C, ParaSet_8510.Temperature_TW, ParaSet_8510.Temperature_E)
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
                End If
                EditConfig1.CRange = "(0-1000)°C" : EditConfig1.CUnit = "°C" : EditConfig1.CTrackMax = 1000.0 : EditConfig1.CTrackMin = 0.0
                EditConfig_1.CRange = "(0-1000)°C" : EditConfig_1.CUnit = "°C" : EditConfig_1.CTrackMax = 1000.0 : EditConfig_1.CTrackMin = 0.0
                EditConfig3.CRange = "(0-1000)°C" : EditConfig3.CUnit = "°C" : EditConfig3.CTrackMax = 1000.0 : EditConfig3.CTrackMin = 0.0
                EditConfig_2.CRange = "(0-1000)°C" : EditConfig_2.CUnit = "°C" : EditConfig_2.CTrackMax = 1000.0 : EditConfig_2.CTrackMin = 0.0
                EditConfig5.CRange = "(0-1000)°C" : EditConfig5.CUnit = "°C" : EditConfig5.CTrackMax = 1000.0 : EditConfig5.CTrackMin = 0.0
                EditConfig6.CRange = "(0-1000)°C" : EditConfig6.CUnit = "°C" : EditConfig6.CTrackMax = 1000.0 : EditConfig6.CTrackMin = 0.0
                EditConfig8.CRange = "(0-1000)°C" : EditConfig8.CUnit = "°C" : EditConfig8.CTrackMax = 1000.0 : EditConfig8.CTrackMin = 0.0
                EditConfig9.CRange = "(0-1000)°C" : EditConfig9.CUnit = "°C" : EditConfig9.CTrackMax = 1000.0 : EditConfig9.CTrackMin = 0.0
            Case 2
                Panel0.Enabled = True
                Panel5.Enabled = True
                ' Kind 2 loads the pressure curve list and uses kPa with the same 0 to 1000
                ' limits.
                AddComboItem(ComboBox1, ParaSet_8510.Pressure_C, ParaSet_8510.Pressure_TW, ParaSet_8510.Pressure_E)
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
                End If
                EditConfig1.CRange = "(0-1000)kPa" : EditConfig1.CUnit = "kPa" : EditConfig1.CTrackMax = 1000.0 : EditConfig1.CTrackMin = 0.0
                EditConfig_1.CRange = "(0-1000)kPa" : EditConfig_1.CUnit = "kPa" : EditConfig_1.CTrackMax = 1000.0 : EditConfig_1.CTrackMin = 0.0
                EditConfig3.CRange = "(0-1000)kPa" : EditConfig3.CUnit = "kPa" : EditConfig3.CTrackMax = 1000.0 : EditConfig3.CTrackMin = 0.0
                EditConfig_2.CRange = "(0-1000)kPa" : EditConfig_2.CUnit = "kPa" : EditConfig_2.CTrackMax = 1000.0 : EditConfig_2.CTrackMin = 0.0
                EditConfig5.CRange = "(0-1000)kPa" : EditConfig5.CUnit = "kPa" : EditConfig5.CTrackMax = 1000.0 : EditConfig5.CTrackMin = 0.0
                EditConfig6.CRange = "(0-1000)kPa" : EditConfig6.CUnit = "kPa" : EditConfig6.CTrackMax = 1000.0 : EditConfig6.CTrackMin = 0.0
                EditConfig8.CRange = "(0-1000)kPa" : EditConfig8.CUnit = "kPa" : EditConfig8.CTrackMax = 1000.0 : EditConfig8.CTrackMin = 0.0
                EditConfig9.CRange = "(0-1000)kPa" : EditConfig9.CUnit = "kPa" : EditConfig9.CTrackMax = 1000.0 : EditConfig9.CTrackMin = 0.0
            Case 3
                Panel0.Enabled = True
                Panel5.Enabled = True
                ' Kind 3 loads the level curve list and uses % with the same 0 to 1000 limits.
                AddComboItem(ComboBox1, ParaSet_8510.Level_C, ParaSet_8510.Level_TW, ParaSet_8510.Level_E)
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
                End If
                EditConfig1.CRange = "(0-1000)%" : EditConfig1.CUnit = "%" : EditConfig1.CTrackMax = 1000.0 : EditConfig1.CTrackMin = 0.0
                EditConfig_1.CRange = "(0-1000)%" : EditConfig_1.CUnit = "%" : EditConfig_1.CTrackMax = 1000.0 : EditConfig_1.CTrackMin = 0.0
                EditConfig3.CRange = "(0-1000)%" : EditConfig3.CUnit = "%" : EditConfig3.CTrackMax = 1000.0 : EditConfig3.CTrackMin = 0.0
                EditConfig_2.CRange = "(0-1000)%" : EditConfig_2.CUnit = "%" : EditConfig_2.CTrackMax = 1000.0 : EditConfig_2.CTrackMin = 0.0
                EditConfig5.CRange = "(0-1000)%" : EditConfig5.CUnit = "%" : EditConfig5.CTrackMax = 1000.0 : EditConfig5.CTrackMin = 0.0
                EditConfig6.CRange = "(0-1000)%" : EditConfig6.CUnit = "%" : EditConfig6.CTrackMax = 1000.0 : EditConfig6.CTrackMin = 0.0
                EditConfig8.CRange = "(0-1000)%" : EditConfig8.CUnit = "%" : EditConfig8.CTrackMax = 1000.0 : EditConfig8.CTrackMin = 0.0
                EditConfig9.CRange = "(0-1000)%" : EditConfig9.CUnit = "%" : EditConfig9.CTrackMax = 1000.0 : EditConfig9.CTrackMin = 0.0
        End Select
    End Sub

    ''' <summary>
    ''' For kinds 1 to 3, the curve button is enabled only for curve indexes other than 0. For kind
    ''' 0 or no selection, the button keeps whatever state it had. The handler reads ComboBox0, so
    ''' it sees the new kind when ComboBox0's handler changes the curve index.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox0.SelectedIndex
            Case 1
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 2
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 3
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each alarm's enable box gates the panel that holds that alarm's fields. The four handlers
    ''' differ only in the box and panel they pair.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub


    ''' <summary>
    ''' Fills the shared CurveDefine record for the selected curve, then opens the curve editor
    ''' modally.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With CurveDefine
            .Curve_Caption = GroupBox1.Text
            .Curve_Index = ComboBox1.SelectedIndex
            .Curve_Name = ComboBox1.Text
            ' Curve_Pro and the two base offsets give the editor the table positions of this
            ' channel's curve data.
            .Curve_Pro = True

            If SensorType = _SensorType.EXPAIN24_1 Then
                ' X data starts at offset 31 and Y data at offset 39 of the channel block. For
                ' FlexSensor_Num = 1 these are 80 and 88.
                .Curve_Pro_BaseX = 31 + (FlexSensor_Num * 49)
                .Curve_Pro_BaseY = 39 + (FlexSensor_Num * 49)

            ElseIf SensorType = _SensorType.EXPAIN24_2 Then
                .Curve_Pro_BaseX = 31 + (FlexSensor_Num * 49)
                .Curve_Pro_BaseY = 39 + (FlexSensor_Num * 49)
            ElseIf SensorType = _SensorType.EXPAIN8 Then
                ' The 8-input table again sits 6 lower. For FlexSensor8 = 0 the bases are 25 and
                ' 33.
                .Curve_Pro_BaseX = 25 + (FlexSensor8 * 49)
                .Curve_Pro_BaseY = 33 + (FlexSensor8 * 49)
            End If

            Select Case ComboBox0.SelectedIndex
                Case 2
                    ' Kind 2 maps to 油压 and kind 3 to 液位. Every other kind, including 0, 1 and no
                    ' selection, maps to 温度.
                    .Curve_Type = _Curve_Type.油压
                    ' Curve indexes 1, 2 and 3 select the three user-defined curve kinds and set
                    ' Curve_User. Any other index clears Curve_User and still fills
                    ' Curve_DefineName with 自定义电阻曲线, so the field is never left over from an
                    ' earlier call.
                    If ComboBox1.SelectedIndex = 1 Then
                        .Curve_User = True
                        .Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                    ElseIf ComboBox1.SelectedIndex = 2 Then
                        .Curve_User = True
                        .Curve_DefineName = _Curve_DefineName.自定义4_20mA
                    ElseIf ComboBox1.SelectedIndex = 3 Then
                        .Curve_User = True
                        .Curve_DefineName = _Curve_DefineName.自定义0_5V
                    Else
                        .Curve_User = False
                        .Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                    End If
                Case 3
                    .Curve_Type = _Curve_Type.液位
                    If ComboBox1.SelectedIndex = 1 Then
                        .Curve_User = True
                        .Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                    ElseIf ComboBox1.SelectedIndex = 2 Then
                        .Curve_User = True
                        .Curve_DefineName = _Curve_DefineName.自定义4_20mA
                    ElseIf ComboBox1.SelectedIndex = 3 Then
                        .Curve_User = True
                        .Curve_DefineName = _Curve_DefineName.自定义0_5V
                    Else
                        .Curve_User = False
                        .Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                    End If
                Case Else
                    ' The Case Else branch repeats the same index-to-curve mapping as kinds 2 and
                    ' 3. Only the curve type differs.
                    .Curve_Type = _Curve_Type.温度
                    If ComboBox1.SelectedIndex = 1 Then
                        .Curve_User = True
                        .Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                    ElseIf ComboBox1.SelectedIndex = 2 Then
                        .Curve_User = True
                        .Curve_DefineName = _Curve_DefineName.自定义4_20mA
                    ElseIf ComboBox1.SelectedIndex = 3 Then
                        .Curve_User = True
                        .Curve_DefineName = _Curve_DefineName.自定义0_5V
                    Else
                        .Curve_User = False
                        .Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                    End If
            End Select
        End With

        Dim Fm_curve As New Frm_curve
        ' ShowDialog blocks until the curve window closes, so the lines below run only after the
        ' user is done.
        Fm_curve.ShowDialog()
        ' The curve window can change the selection through CurveDefine. Assigning it back raises
        ' ComboBox1's handler, which updates the button's enable state.
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        Fm_curve.Close()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' explicitly.
        Fm_curve.Dispose()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Checks the name on every change, including the text ReadValue assigns, passing 20 as the
        ' UTF-8 byte limit.
        ChkTxtMaxByte_UTF8(TextBox1, 20)
    End Sub

    ''' <summary>
    ''' Fires for both Panel_0 and the form itself and moves focus to CheckBox1.
    ''' </summary>
    Private Sub Panel_0_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_0.MouseEnter, Me.MouseEnter
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' WinForms calls this when a control gains focus to pick a scroll position. Returning the
    ''' current position keeps the scrollable form from jumping to the focused control, for example
    ''' after the focus move above.
    ''' </summary>
    Protected Overrides Function ScrollToControl(ByVal activeControl As System.Windows.Forms.Control) As System.Drawing.Point
        Return Me.AutoScrollPosition
    End Function

End Class
