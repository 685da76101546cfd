' Edits the settings of one of six configurable sensor inputs, chosen by the shared
' SelectSensorID, by mapping form controls onto entries of BigConfig_Sensor.ConfigList.
' SetConfigIndex first fills the ConfigIndex structure with that sensor's list positions.
' ReadValue copies those entries into the combo boxes, check boxes, editors and name box, and
' WriteValue copies them back. Loading fills every list and sets captions before the first read,
' and changing the sensor type rebuilds the curve list and the units and limits of the threshold
' editors. Two buttons pass the current curve to separate curve forms, and one of them writes
' eight X/Y points straight into the config list.
Imports NorleNix
Imports NorleNix.Common

Public Class Frm_FlexSensor
    ''' <summary>
    ''' Holds absolute ConfigList positions for the sensor being edited. It is all zeros until
    ''' SetConfigIndex runs, so every read or write has to come after Load has called it.
    ''' </summary>
    Private ConfigIndex As _ConfigIndex

    ''' <summary>
    ''' Fires on both disabling and enabling but acts only when the form becomes enabled again. The
    ''' shared ReadValueFlag picks the direction: it refreshes the controls from the config list
    ''' when set, and saves the controls into the list otherwise.
    ''' </summary>
    Private Sub Frm_Programmable1_EnabledChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the controls into the config list whenever the form closes, so edits persist without a
    ''' separate save step. A failing entry only produces a message box.
    ''' </summary>
    Private Sub Frm_Programmable1_FormClosed(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Programmable1_Load(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MyBase.Load

        ' Positions must be set before anything reads the list. An ID outside 1 to 6 only shows a
        ' message and leaves ConfigIndex as it was.
        SetConfigIndex(SelectSensorID)
        ' This caption is later handed to the curve form by Button1_Click.
        GroupBox1.Text = TopLable.Text
        ' Sensors 1, 2, 5 and 6 get a wider curve list, with the two curve buttons moved to sit 5
        ' pixels apart to its right. Their curve entries at indices 2 and 3 also get a suffix.
        If (SelectSensorID = 1) Or (SelectSensorID = 2) Or _
            (SelectSensorID = 5) Or (SelectSensorID = 6) Then
            ComboBox1.Width = 358
            ' Example: with ComboBox1.Left at 100, Button1 lands at 463 (100 + 358 + 5), and
            ' Button2 starts 5 pixels past Button1's right edge.
            Button1.Left = ComboBox1.Left + ComboBox1.Width + 5
            Button2.Left = Button1.Left + Button1.Width + 5
            Dim StrList() As String
            If Language = _Language.汉语 Then
                ' The suffix goes onto a copied array, so the shared language arrays keep their
                ' original text for other sensors and later rebuilds.
                ReDim StrList(ParaSet_8510.Temperature_C.Length - 1)
                ParaSet_8510.Temperature_C.CopyTo(StrList, 0)
                ' Indices 2 and 3 are fixed, so each language array needs at least four entries or
                ' this throws before the list is filled.
                StrList(2) &= "(需定制)"
                StrList(3) &= "(需定制)"
            ElseIf Language = _Language.文体 Then
                ReDim StrList(ParaSet_8510.Temperature_TW.Length - 1)
                ParaSet_8510.Temperature_TW.CopyTo(StrList, 0)
                StrList(2) &= "(需定制)"
                StrList(3) &= "(需定制)"
            Else
                ReDim StrList(ParaSet_8510.Temperature_E.Length - 1)
                ParaSet_8510.Temperature_E.CopyTo(StrList, 0)
                StrList(2) &= "(Customized)"
                StrList(3) &= "(Customized)"
            End If
            ' Clearing before AddRange keeps the list from growing each time it is rebuilt.
            ComboBox1.Items.Clear()
            ComboBox1.Items.AddRange(StrList)
        Else
            ' Other sensors get the plain temperature list. ComboBox0_SelectedIndexChanged
            ' rebuilds this list whenever the type changes, so this is only the starting content.
            AddComboItem(ComboBox1, ParaSet_8510.Temperature_C, ParaSet_8510.Temperature_TW, ParaSet_8510.Temperature_E)
        End If
        ' The type, open-action and four alarm-action lists must be filled before ReadValue
        ' assigns SelectedIndex values. An index beyond a list's item count throws and cuts the
        ' read short.
        AddComboItem(ComboBox0, ParaSet_8510.Sensor_Type_C, ParaSet_8510.Sensor_Type_TW, ParaSet_8510.Sensor_Type_E)
        AddComboItem(ComboBox2, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(ComboBox4, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(ComboBox3, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(ComboBox5, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        AddComboItem(ComboBox6, ParaSet_8510.Action_C, ParaSet_8510.Action_TW, ParaSet_8510.Action_E)
        ' Runs after AddComboItem, so the extra input entry it appends ends up last in the type
        ' list.
        Linguister()
        '-----------------------Functions-----------------------
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies the sensor's config entries into the controls inside one Try. The first failing
    ''' entry, such as a stored index beyond a list's item count, stops the rest, and controls set
    ''' before it keep their new values.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' The type is set first because its change handler rebuilds the curve list. Setting
            ' the curve position earlier would check it against the old list.
            ComboBox0.SelectedIndex = BigConfig_Sensor.ConfigList(ConfigIndex.传感器类型).IndataValue
            ' This assignment fires ComboBox1_SelectedIndexChanged, which sets the curve buttons
            ' using the type just loaded.
            ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(ConfigIndex.传感器曲线类型).IndataValue
            ComboBox2.SelectedIndex = BigConfig_Sensor.ConfigList(ConfigIndex.传感器开路动作).IndataValue
            ' An enable entry counts as on only when it equals 1; any other stored value leaves
            ' the box unchecked. A change in Checked also switches that alarm's panel through the
            ' matching CheckedChanged handler.
            CheckBox1.Checked = IIf(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警1使能).IndataValue = 1, True, False)
            ComboBox4.SelectedIndex = BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警1动作).IndataValue
            ' Threshold and return entries pass through SharedFun.Cint16 here, and through CShort
            ' then SharedFun.Cuint16 in WriteValue. Delay entries are copied unchanged in both
            ' directions.
            EditConfig1.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警1阈值).IndataValue)
            EditConfig_1.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警1返回值).IndataValue)
            EditConfig2.CValue = BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警1延时值).IndataValue
            CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警2使能).IndataValue = 1, True, False)
            ComboBox3.SelectedIndex = BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警2动作).IndataValue
            EditConfig3.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警2阈值).IndataValue)
            EditConfig_2.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警2返回值).IndataValue)
            EditConfig4.CValue = BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警2延时值).IndataValue
            CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警1使能).IndataValue = 1, True, False)
            ComboBox5.SelectedIndex = BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警1动作).IndataValue
            EditConfig5.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警1阈值).IndataValue)
            EditConfig6.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警1返回值).IndataValue)
            EditConfig7.CValue = BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警1延时值).IndataValue
            CheckBox4.Checked = IIf(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警2使能).IndataValue = 1, True, False)
            ComboBox6.SelectedIndex = BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警2动作).IndataValue
            EditConfig8.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警2阈值).IndataValue)
            EditConfig9.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警2返回值).IndataValue)
            EditConfig10.CValue = BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警2延时值).IndataValue
            ' The custom name is read from the 10 entries starting at the string position, the
            ' same span that string2Config fills in WriteValue.
            TextBox1.Text = stringFromConfig(BigConfig_Sensor, ConfigIndex.传感器字符串1, 10, False)

        Catch ex As Exception
            ' The form may now show a mix of new and old values, which is why the message asks for
            ' the config to be read again.
            MsgBox(Me.Text & " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors ReadValue entry by entry. Combo positions are stored as they stand, so a combo with
    ''' nothing selected stores -1. Each check box stores 1 or 0.
    ''' </summary>
    Private Sub WriteValue()

        Try
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器类型).IndataValue = ComboBox0.SelectedIndex
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器曲线类型).IndataValue = ComboBox1.SelectedIndex
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器开路动作).IndataValue = ComboBox2.SelectedIndex
            ' Unchecked stores 0, which ReadValue maps back to unchecked. Checked stores 1, the
            ' only value ReadValue treats as on.
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警1使能).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警1动作).IndataValue = ComboBox4.SelectedIndex
            ' CShort throws for editor values outside -32768 to 32767. That ends the write at this
            ' entry, and entries already stored stay changed.
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警1阈值).IndataValue = SharedFun.Cuint16(CShort(EditConfig1.CValue))
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警1返回值).IndataValue = SharedFun.Cuint16(CShort(EditConfig_1.CValue))
            ' Delay values skip the 16-bit conversion and go in exactly as the editor holds them.
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警1延时值).IndataValue = EditConfig2.CValue
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警2使能).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警2动作).IndataValue = ComboBox3.SelectedIndex
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警2阈值).IndataValue = SharedFun.Cuint16(CShort(EditConfig3.CValue))
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警2返回值).IndataValue = SharedFun.Cuint16(CShort(EditConfig_2.CValue))
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过高报警2延时值).IndataValue = EditConfig4.CValue
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警1使能).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警1动作).IndataValue = ComboBox5.SelectedIndex
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警1阈值).IndataValue = SharedFun.Cuint16(CShort(EditConfig5.CValue))
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警1返回值).IndataValue = SharedFun.Cuint16(CShort(EditConfig6.CValue))
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警1延时值).IndataValue = EditConfig7.CValue
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警2使能).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警2动作).IndataValue = ComboBox6.SelectedIndex
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警2阈值).IndataValue = SharedFun.Cuint16(CShort(EditConfig8.CValue))
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警2返回值).IndataValue = SharedFun.Cuint16(CShort(EditConfig9.CValue))
            BigConfig_Sensor.ConfigList(ConfigIndex.传感器过低报警2延时值).IndataValue = EditConfig10.CValue
            ' Writes the text box into the same 10 entries that ReadValue reads the name from.
            string2Config(TextBox1.Text, BigConfig_Sensor, ConfigIndex.传感器字符串1, 10)

        Catch ex As Exception

            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Sets captions in simplified Chinese, traditional Chinese or English according to the shared
    ''' Language. In each branch it appends one more entry to the end of the type list, numbered as
    ''' the sensor ID plus 20.
    ''' </summary>
    Sub Linguister()

        If Language = _Language.汉语 Then

            'Labels
            Label_1.Text = "传感器选择"
            Label_2.Text = "自定义传感器名称"
            Label_3.Text = "曲线类型"
            Label_4.Text = "开路动作"

            CheckBox1.Text = "过高报警1"
            Label4.Text = "动作"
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
            ' Because + binds tighter than &, the sum is worked out first. Sensor 3 therefore gets
            ' an entry ending in 23, not the text 3 followed by 20.
            ComboBox0.Items.Add("可编程输入口" & SelectSensorID + 20)

        ElseIf Language = _Language.文体 Then

            'Labels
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
            ' Same appended entry as the other branches, so the type list has the same length in
            ' every language.
            ComboBox0.Items.Add("可編程輸入口" & SelectSensorID + 20)
        Else
            'Labels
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
            ' The English text for the appended type entry, numbered the same way.
            ComboBox0.Items.Add("Digital Input " & SelectSensorID + 20)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the curve list and the editor units for the chosen type, keeping the curve position
    ''' when it still fits the new list. It runs both when the user picks a type and when ReadValue
    ''' sets one.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' The old curve position is saved before the list is rebuilt. Nothing selected (-1, as on
        ' first load) is treated as 0.
        Dim TempInt As Integer = ComboBox1.SelectedIndex
        If TempInt = -1 Then TempInt = 0
        '模拟量
        Select Case ComboBox0.SelectedIndex
            ' Type 0 disables Panel0 and Panel5 but still loads the temperature curves and °C
            ' limits.
            Case 0
                Panel0.Enabled = False
                Panel5.Enabled = False
                If (SelectSensorID = 1) Or (SelectSensorID = 2) Or _
                    (SelectSensorID = 5) Or (SelectSensorID = 6) Then
                    Dim StrList() As String
                    If Language = _Language.汉语 Then
                        ReDim StrList(ParaSet_8510.Temperature_C.Length - 1)
                        ParaSet_8510.Temperature_C.CopyTo(StrList, 0)
                        StrList(2) &= "(需定制)"
                        StrList(3) &= "(需定制)"
                    ElseIf Language = _Language.文体 Then
                        ReDim StrList(ParaSet_8510.Temperature_TW.Length - 1)
                        ParaSet_8510.Temperature_TW.CopyTo(StrList, 0)
                        StrList(2) &= "(需定制)"
                        StrList(3) &= "(需定制)"
                    Else
                        ReDim StrList(ParaSet_8510.Temperature_E.Length - 1)
                        ParaSet_8510.Temperature_E.CopyTo(StrList, 0)
                        StrList(2) &= "(Customized)"
                        StrList(3) &= "(Customized)"
                    End If
                    ComboBox1.Items.Clear()
                    ComboBox1.Items.AddRange(StrList)

                Else
                    AddComboItem(ComboBox1, ParaSet_8510.Temperature_C, ParaSet_8510.Temperature_TW, ParaSet_8510.Temperature_E)
                End If
                ' Example: with curve 3 selected and a rebuilt list of 3 items, 3 is not below 3,
                ' so the selection falls back to 0. Either assignment fires
                ' ComboBox1_SelectedIndexChanged.
                If TempInt >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = TempInt
                End If
                ' Only the threshold and return editors get range text, unit and track limits of
                ' -50 to 1000. The delay editors are not touched by any type.
                EditConfig1.CRange = "(-50-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = -50
                EditConfig_1.CRange = "(-50-1000)°C"
                EditConfig_1.CUnit = "°C"
                EditConfig_1.CTrackMax = 1000
                EditConfig_1.CTrackMin = -50
                EditConfig3.CRange = "(-50-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = -50
                EditConfig_2.CRange = "(-50-1000)°C"
                EditConfig_2.CUnit = "°C"
                EditConfig_2.CTrackMax = 1000
                EditConfig_2.CTrackMin = -50
                EditConfig5.CRange = "(-50-1000)°C"
                EditConfig5.CUnit = "°C"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = -50
                EditConfig6.CRange = "(-50-1000)°C"
                EditConfig6.CUnit = "°C"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = -50
                EditConfig8.CRange = "(-50-1000)°C"
                EditConfig8.CUnit = "°C"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = -50
                EditConfig9.CRange = "(-50-1000)°C"
                EditConfig9.CUnit = "°C"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = -50
            ' Type 1 enables both panels and uses the same temperature list and limits as type 0.
            Case 1
                Panel0.Enabled = True
                Panel5.Enabled = True
                If (SelectSensorID = 1) Or (SelectSensorID = 2) Or _
                    (SelectSensorID = 5) Or (SelectSensorID = 6) Then
                    Dim StrList() As String
                    If Language = _Language.汉语 Then
                        ReDim StrList(ParaSet_8510.Temperature_C.Length - 1)
                        ParaSet_8510.Temperature_C.CopyTo(StrList, 0)
                        StrList(2) &= "(需定制)"
                        StrList(3) &= "(需定制)"
                    ElseIf Language = _Language.文体 Then
                        ReDim StrList(ParaSet_8510.Temperature_TW.Length - 1)
                        ParaSet_8510.Temperature_TW.CopyTo(StrList, 0)
                        StrList(2) &= "(需定制)"
                        StrList(3) &= "(需定制)"
                    Else
                        ReDim StrList(ParaSet_8510.Temperature_E.Length - 1)
                        ParaSet_8510.Temperature_E.CopyTo(StrList, 0)
                        StrList(2) &= "(Customized)"
                        StrList(3) &= "(Customized)"
                    End If
                    ComboBox1.Items.Clear()
                    ComboBox1.Items.AddRange(StrList)
                Else

                    AddComboItem(ComboBox1, ParaSet_8510.Temperature_C, ParaSet_8510.Temperature_TW, ParaSet_8510.Temperature_E)
                End If
                If TempInt >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = TempInt
                End If
                EditConfig1.CRange = "(-50-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = -50
                EditConfig_1.CRange = "(-50-1000)°C"
                EditConfig_1.CUnit = "°C"
                EditConfig_1.CTrackMax = 1000
                EditConfig_1.CTrackMin = -50
                EditConfig3.CRange = "(-50-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = -50
                EditConfig_2.CRange = "(-50-1000)°C"
                EditConfig_2.CUnit = "°C"
                EditConfig_2.CTrackMax = 1000
                EditConfig_2.CTrackMin = -50
                EditConfig5.CRange = "(-50-1000)°C"
                EditConfig5.CUnit = "°C"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = -50
                EditConfig6.CRange = "(-50-1000)°C"
                EditConfig6.CUnit = "°C"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = -50
                EditConfig8.CRange = "(-50-1000)°C"
                EditConfig8.CUnit = "°C"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = -50
                EditConfig9.CRange = "(-50-1000)°C"
                EditConfig9.CUnit = "°C"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = -50
            ' Type 2 swaps in the pressure curve list and kPa units, with the same -50 to 1000
            ' limits.
            Case 2
                Panel0.Enabled = True
                Panel5.Enabled = True
                If (SelectSensorID = 1) Or (SelectSensorID = 2) Or _
                    (SelectSensorID = 5) Or (SelectSensorID = 6) Then
                    Dim StrList() As String
                    If Language = _Language.汉语 Then
                        ReDim StrList(ParaSet_8510.Pressure_C.Length - 1)
                        ParaSet_8510.Pressure_C.CopyTo(StrList, 0)
                        StrList(2) &= "(需定制)"
                        StrList(3) &= "(需定制)"
                    ElseIf Language = _Language.文体 Then
                        ReDim StrList(ParaSet_8510.Pressure_TW.Length - 1)
                        ParaSet_8510.Pressure_TW.CopyTo(StrList, 0)
                        StrList(2) &= "(需定制)"
                        StrList(3) &= "(需定制)"
                    Else
                        ReDim StrList(ParaSet_8510.Pressure_E.Length - 1)
                        ParaSet_8510.Pressure_E.CopyTo(StrList, 0)
                        StrList(2) &= "(Customized)"
                        StrList(3) &= "(Customized)"
                    End If
                    ComboBox1.Items.Clear()
                    ComboBox1.Items.AddRange(StrList)
                Else

                    AddComboItem(ComboBox1, ParaSet_8510.Pressure_C, ParaSet_8510.Pressure_TW, ParaSet_8510.Pressure_E)
                End If
                If TempInt >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = TempInt
                End If
                EditConfig1.CRange = "(-50-1000)kPa"
                EditConfig1.CUnit = "kPa"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = -50
                EditConfig_1.CRange = "(-50-1000)kPa"
                EditConfig_1.CUnit = "kPa"
                EditConfig_1.CTrackMax = 1000
                EditConfig_1.CTrackMin = -50
                EditConfig3.CRange = "(-50-1000)kPa"
                EditConfig3.CUnit = "kPa"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = -50
                EditConfig_2.CRange = "(-50-1000)kPa"
                EditConfig_2.CUnit = "kPa"
                EditConfig_2.CTrackMax = 1000
                EditConfig_2.CTrackMin = -50
                EditConfig5.CRange = "(-50-1000)kPa"
                EditConfig5.CUnit = "kPa"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = -50
                EditConfig6.CRange = "(-50-1000)kPa"
                EditConfig6.CUnit = "kPa"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = -50
                EditConfig8.CRange = "(-50-1000)kPa"
                EditConfig8.CUnit = "kPa"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = -50
                EditConfig9.CRange = "(-50-1000)kPa"
                EditConfig9.CUnit = "kPa"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = -50
            ' Type 3 swaps in the level curve list and percent units, again with -50 to 1000
            ' limits.
            Case 3
                Panel0.Enabled = True
                Panel5.Enabled = True
                If (SelectSensorID = 1) Or (SelectSensorID = 2) Or _
                    (SelectSensorID = 5) Or (SelectSensorID = 6) Then
                    Dim StrList() As String
                    If Language = _Language.汉语 Then
                        ReDim StrList(ParaSet_8510.Level_C.Length - 1)
                        ParaSet_8510.Level_C.CopyTo(StrList, 0)
                        StrList(2) &= "(需定制)"
                        StrList(3) &= "(需定制)"
                    ElseIf Language = _Language.文体 Then
                        ReDim StrList(ParaSet_8510.Level_TW.Length - 1)
                        ParaSet_8510.Level_TW.CopyTo(StrList, 0)
                        StrList(2) &= "(需定制)"
                        StrList(3) &= "(需定制)"
                    Else
                        ReDim StrList(ParaSet_8510.Level_E.Length - 1)
                        ParaSet_8510.Level_E.CopyTo(StrList, 0)
                        StrList(2) &= "(Customized)"
                        StrList(3) &= "(Customized)"
                    End If
                    ComboBox1.Items.Clear()
                    ComboBox1.Items.AddRange(StrList)
                Else

                    AddComboItem(ComboBox1, ParaSet_8510.Level_C, ParaSet_8510.Level_TW, ParaSet_8510.Level_E)
                End If
                If TempInt >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = TempInt
                End If
                EditConfig1.CRange = "(-50-1000)%"
                EditConfig1.CUnit = "%"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = -50
                EditConfig_1.CRange = "(-50-1000)%"
                EditConfig_1.CUnit = "%"
                EditConfig_1.CTrackMax = 1000
                EditConfig_1.CTrackMin = -50
                EditConfig3.CRange = "(-50-1000)%"
                EditConfig3.CUnit = "%"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = -50
                EditConfig_2.CRange = "(-50-1000)%"
                EditConfig_2.CUnit = "%"
                EditConfig_2.CTrackMax = 1000
                EditConfig_2.CTrackMin = -50
                EditConfig5.CRange = "(-50-1000)%"
                EditConfig5.CUnit = "%"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = -50
                EditConfig6.CRange = "(-50-1000)%"
                EditConfig6.CUnit = "%"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = -50
                EditConfig8.CRange = "(-50-1000)%"
                EditConfig8.CUnit = "%"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = -50
                EditConfig9.CRange = "(-50-1000)%"
                EditConfig9.CUnit = "%"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = -50
        End Select
        '非模拟量
        If ComboBox0.SelectedIndex = 4 Then
            ' Index 4 turns off the name and curve row and all four alarm groups. Any other index
            ' turns the alarm groups back on, and the name and curve row too unless it is index 0.
            Panel5.Enabled = False
            ' Type 4 matches no Case above, so the curve list and editor limits stay as the
            ' previous type left them.
            GroupBox2.Enabled = False
            GroupBox5.Enabled = False
            GroupBox6.Enabled = False
            GroupBox3.Enabled = False
        Else
            ' Overrides the Panel5 state set in the Select above. Type 0 still ends disabled and
            ' types 1 to 3 enabled.
            Panel5.Enabled = (ComboBox0.SelectedIndex <> 0)
            GroupBox3.Enabled = True
            GroupBox5.Enabled = True
            GroupBox6.Enabled = True
            GroupBox2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enables the two curve buttons for types 1 to 3 only when a curve other than index 0 is
    ''' chosen. For any other type the buttons keep whatever state they had.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox0.SelectedIndex
            Case 1
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                    Button2.Enabled = False
                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If
            Case 2
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                    Button2.Enabled = False
                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If
            Case 3
                If ComboBox1.SelectedIndex = 0 Then
                    Button1.Enabled = False
                    Button2.Enabled = False
                Else
                    Button1.Enabled = True
                    Button2.Enabled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Each alarm check box enables the panel holding that alarm's settings. ReadValue fires these
    ''' whenever a stored enable value changes a box.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Passes the current curve to the curve form through the shared CurveDefine. This includes the
    ''' absolute positions of this sensor's first X and first Y points.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Pro = True
        CurveDefine.Curve_Pro_BaseX = ConfigIndex.传感器第1个点X电阻
        CurveDefine.Curve_Pro_BaseY = ConfigIndex.传感器第1个点Y值
        ' The type picks the curve kind: 2 is pressure, 3 is level, and anything else, including 0
        ' and 4, is temperature. In every kind, curve 1, 2 or 3 sets Curve_User with the matching
        ' define name, while curve 0 clears Curve_User and uses the resistance name.
        Select Case ComboBox0.SelectedIndex
            Case 2 '模拟量压力
                CurveDefine.Curve_Type = _Curve_Type.油压
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case 3
                CurveDefine.Curve_Type = _Curve_Type.液位
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case Else
                CurveDefine.Curve_Type = _Curve_Type.温度
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 3 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
        End Select
        ' The dialog is modal. After it returns, the curve position it left in
        ' CurveDefine.Curve_Index is applied to the list, which also updates the curve buttons.
        Dim frm_curve1 As New Frm_curve
        frm_curve1.ShowDialog()
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        frm_curve1.Close()
    End Sub
    '------------------------------------------------------------
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1.TextChanged
        ' Runs on every edit with a limit of 20. WriteValue stores this text across 10 config
        ' entries.
        ChkTxtMaxByte_UTF8(TextBox1, 20)
    End Sub
    '----------------------------------------------------------------------------------
    Private Sub Panel_0_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Panel_0.MouseEnter, Me.MouseEnter
        ' Moving the pointer over Panel_0 or over the form itself gives Panel_0 the focus.
        Panel_0.Focus()
    End Sub

    '------------------------------------------------------------------------------
    '防止dialog窗口自动滚动
    '----------------------------------------------------------------------------------
    Protected Overrides Function ScrollToControl(ByVal activeControl As Control) As System.Drawing.Point
        ' Returning the current AutoScrollPosition leaves the scroll offset unchanged whenever a
        ' child control gains focus.
        Return Me.AutoScrollPosition
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        FrmSelectCurve.DialogResult = Windows.Forms.DialogResult.None ' Mono keeps the last answer when it is closed
        ' On OK, a curve position of 2 or 3 drops to 1. The eight chosen points are then written
        ' straight into the config list rather than through controls, and WriteValue does not
        ' touch these entries.
        If FrmSelectCurve.ShowDialog = Windows.Forms.DialogResult.OK Then
            If ComboBox1.SelectedIndex > 1 Then ComboBox1.SelectedIndex = 1
            For i As Byte = 0 To 7
                ' X points occupy 8 consecutive entries and Y points the next 8. For sensor 2 and
                ' i = 2, X goes to 82 (80 + 2) and Y to 90 (88 + 2).
                BigConfig_Sensor.ConfigList(ConfigIndex.传感器第1个点X电阻 + i).IndataValue = selectCurve.PointXY(i).X
                BigConfig_Sensor.ConfigList(ConfigIndex.传感器第1个点Y值 + i).IndataValue = selectCurve.PointXY(i).Y
            Next
        End If
    End Sub

    '--------------------------------------------------
    '设置ConfigIndex
    '--------------------------------------------------
    Private Sub SetConfigIndex(ByVal sensorID As Integer)

        ' Every sensor block has the same layout. Offsets 0 to 2 hold type, curve and open action.
        ' Offsets 3 to 22 hold five entries per alarm: enable, threshold, return, delay, action.
        ' Eight X points start at offset 23, eight Y points at 31, and the name at 39. Blocks
        ' start at 0, 57, 106, 159, 208 and 257.
        Select Case sensorID
            Case 1
                ConfigIndex.传感器类型 = 0
                ConfigIndex.传感器曲线类型 = 1
                ConfigIndex.传感器开路动作 = 2
                ConfigIndex.传感器过高报警1使能 = 3
                ConfigIndex.传感器过高报警1阈值 = 4
                ConfigIndex.传感器过高报警1返回值 = 5
                ConfigIndex.传感器过高报警1延时值 = 6
                ConfigIndex.传感器过高报警1动作 = 7
                ConfigIndex.传感器过高报警2使能 = 8
                ConfigIndex.传感器过高报警2阈值 = 9
                ConfigIndex.传感器过高报警2返回值 = 10
                ConfigIndex.传感器过高报警2延时值 = 11
                ConfigIndex.传感器过高报警2动作 = 12
                ConfigIndex.传感器过低报警1使能 = 13
                ConfigIndex.传感器过低报警1阈值 = 14
                ConfigIndex.传感器过低报警1返回值 = 15
                ConfigIndex.传感器过低报警1延时值 = 16
                ConfigIndex.传感器过低报警1动作 = 17
                ConfigIndex.传感器过低报警2使能 = 18
                ConfigIndex.传感器过低报警2阈值 = 19
                ConfigIndex.传感器过低报警2返回值 = 20
                ConfigIndex.传感器过低报警2延时值 = 21
                ConfigIndex.传感器过低报警2动作 = 22
                ConfigIndex.传感器第1个点X电阻 = 23
                ConfigIndex.传感器第1个点Y值 = 31
                ConfigIndex.传感器字符串1 = 39
                Exit Sub
            Case 2
                ' Sensor 2 example: 57 + 23 = 80 for the first X point, 57 + 31 = 88 for the first
                ' Y point, and 57 + 39 = 96 for the name.
                ConfigIndex.传感器类型 = 57
                ConfigIndex.传感器曲线类型 = 58
                ConfigIndex.传感器开路动作 = 59
                ConfigIndex.传感器过高报警1使能 = 60
                ConfigIndex.传感器过高报警1阈值 = 61
                ConfigIndex.传感器过高报警1返回值 = 62
                ConfigIndex.传感器过高报警1延时值 = 63
                ConfigIndex.传感器过高报警1动作 = 64
                ConfigIndex.传感器过高报警2使能 = 65
                ConfigIndex.传感器过高报警2阈值 = 66
                ConfigIndex.传感器过高报警2返回值 = 67
                ConfigIndex.传感器过高报警2延时值 = 68
                ConfigIndex.传感器过高报警2动作 = 69
                ConfigIndex.传感器过低报警1使能 = 70
                ConfigIndex.传感器过低报警1阈值 = 71
                ConfigIndex.传感器过低报警1返回值 = 72
                ConfigIndex.传感器过低报警1延时值 = 73
                ConfigIndex.传感器过低报警1动作 = 74
                ConfigIndex.传感器过低报警2使能 = 75
                ConfigIndex.传感器过低报警2阈值 = 76
                ConfigIndex.传感器过低报警2返回值 = 77
                ConfigIndex.传感器过低报警2延时值 = 78
                ConfigIndex.传感器过低报警2动作 = 79
                ConfigIndex.传感器第1个点X电阻 = 80
                ConfigIndex.传感器第1个点Y值 = 88
                ConfigIndex.传感器字符串1 = 96
                Exit Sub
            Case 3
                ConfigIndex.传感器类型 = 106
                ConfigIndex.传感器曲线类型 = 107
                ConfigIndex.传感器开路动作 = 108
                ConfigIndex.传感器过高报警1使能 = 109
                ConfigIndex.传感器过高报警1阈值 = 110
                ConfigIndex.传感器过高报警1返回值 = 111
                ConfigIndex.传感器过高报警1延时值 = 112
                ConfigIndex.传感器过高报警1动作 = 113
                ConfigIndex.传感器过高报警2使能 = 114
                ConfigIndex.传感器过高报警2阈值 = 115
                ConfigIndex.传感器过高报警2返回值 = 116
                ConfigIndex.传感器过高报警2延时值 = 117
                ConfigIndex.传感器过高报警2动作 = 118
                ConfigIndex.传感器过低报警1使能 = 119
                ConfigIndex.传感器过低报警1阈值 = 120
                ConfigIndex.传感器过低报警1返回值 = 121
                ConfigIndex.传感器过低报警1延时值 = 122
                ConfigIndex.传感器过低报警1动作 = 123
                ConfigIndex.传感器过低报警2使能 = 124
                ConfigIndex.传感器过低报警2阈值 = 125
                ConfigIndex.传感器过低报警2返回值 = 126
                ConfigIndex.传感器过低报警2延时值 = 127
                ConfigIndex.传感器过低报警2动作 = 128
                ConfigIndex.传感器第1个点X电阻 = 129
                ConfigIndex.传感器第1个点Y值 = 137
                ConfigIndex.传感器字符串1 = 145
                Exit Sub
            Case 4
                ConfigIndex.传感器类型 = 159
                ConfigIndex.传感器曲线类型 = 160
                ConfigIndex.传感器开路动作 = 161
                ConfigIndex.传感器过高报警1使能 = 162
                ConfigIndex.传感器过高报警1阈值 = 163
                ConfigIndex.传感器过高报警1返回值 = 164
                ConfigIndex.传感器过高报警1延时值 = 165
                ConfigIndex.传感器过高报警1动作 = 166
                ConfigIndex.传感器过高报警2使能 = 167
                ConfigIndex.传感器过高报警2阈值 = 168
                ConfigIndex.传感器过高报警2返回值 = 169
                ConfigIndex.传感器过高报警2延时值 = 170
                ConfigIndex.传感器过高报警2动作 = 171
                ConfigIndex.传感器过低报警1使能 = 172
                ConfigIndex.传感器过低报警1阈值 = 173
                ConfigIndex.传感器过低报警1返回值 = 174
                ConfigIndex.传感器过低报警1延时值 = 175
                ConfigIndex.传感器过低报警1动作 = 176
                ConfigIndex.传感器过低报警2使能 = 177
                ConfigIndex.传感器过低报警2阈值 = 178
                ConfigIndex.传感器过低报警2返回值 = 179
                ConfigIndex.传感器过低报警2延时值 = 180
                ConfigIndex.传感器过低报警2动作 = 181
                ConfigIndex.传感器第1个点X电阻 = 182
                ConfigIndex.传感器第1个点Y值 = 190
                ConfigIndex.传感器字符串1 = 198
                Exit Sub
            Case 5
                ConfigIndex.传感器类型 = 208
                ConfigIndex.传感器曲线类型 = 209
                ConfigIndex.传感器开路动作 = 210
                ConfigIndex.传感器过高报警1使能 = 211
                ConfigIndex.传感器过高报警1阈值 = 212
                ConfigIndex.传感器过高报警1返回值 = 213
                ConfigIndex.传感器过高报警1延时值 = 214
                ConfigIndex.传感器过高报警1动作 = 215
                ConfigIndex.传感器过高报警2使能 = 216
                ConfigIndex.传感器过高报警2阈值 = 217
                ConfigIndex.传感器过高报警2返回值 = 218
                ConfigIndex.传感器过高报警2延时值 = 219
                ConfigIndex.传感器过高报警2动作 = 220
                ConfigIndex.传感器过低报警1使能 = 221
                ConfigIndex.传感器过低报警1阈值 = 222
                ConfigIndex.传感器过低报警1返回值 = 223
                ConfigIndex.传感器过低报警1延时值 = 224
                ConfigIndex.传感器过低报警1动作 = 225
                ConfigIndex.传感器过低报警2使能 = 226
                ConfigIndex.传感器过低报警2阈值 = 227
                ConfigIndex.传感器过低报警2返回值 = 228
                ConfigIndex.传感器过低报警2延时值 = 229
                ConfigIndex.传感器过低报警2动作 = 230
                ConfigIndex.传感器第1个点X电阻 = 231
                ConfigIndex.传感器第1个点Y值 = 239
                ConfigIndex.传感器字符串1 = 247
                Exit Sub
            Case 6
                ConfigIndex.传感器类型 = 257
                ConfigIndex.传感器曲线类型 = 258
                ConfigIndex.传感器开路动作 = 259
                ConfigIndex.传感器过高报警1使能 = 260
                ConfigIndex.传感器过高报警1阈值 = 261
                ConfigIndex.传感器过高报警1返回值 = 262
                ConfigIndex.传感器过高报警1延时值 = 263
                ConfigIndex.传感器过高报警1动作 = 264
                ConfigIndex.传感器过高报警2使能 = 265
                ConfigIndex.传感器过高报警2阈值 = 266
                ConfigIndex.传感器过高报警2返回值 = 267
                ConfigIndex.传感器过高报警2延时值 = 268
                ConfigIndex.传感器过高报警2动作 = 269
                ConfigIndex.传感器过低报警1使能 = 270
                ConfigIndex.传感器过低报警1阈值 = 271
                ConfigIndex.传感器过低报警1返回值 = 272
                ConfigIndex.传感器过低报警1延时值 = 273
                ConfigIndex.传感器过低报警1动作 = 274
                ConfigIndex.传感器过低报警2使能 = 275
                ConfigIndex.传感器过低报警2阈值 = 276
                ConfigIndex.传感器过低报警2返回值 = 277
                ConfigIndex.传感器过低报警2延时值 = 278
                ConfigIndex.传感器过低报警2动作 = 279
                ConfigIndex.传感器第1个点X电阻 = 280
                ConfigIndex.传感器第1个点Y值 = 288
                ConfigIndex.传感器字符串1 = 296
                Exit Sub
            Case Else
                ' Only this message runs for an unmatched ID, and every field keeps its earlier
                ' value.
                MsgBox("Sensor ID error")
        End Select
    End Sub

    '--------------------------------------------------
    'ConfigIndex结构体
    '--------------------------------------------------
    Private Structure _ConfigIndex
        ''' <summary>
        ''' Fields hold absolute positions in BigConfig_Sensor.ConfigList, not offsets within a
        ''' block. SetConfigIndex fills all of them for one sensor.
        ''' </summary>
        Dim 传感器类型 As Integer
        Dim 传感器曲线类型 As Integer
        Dim 传感器开路动作 As Integer
        Dim 传感器过高报警1使能 As Integer
        Dim 传感器过高报警1阈值 As Integer
        Dim 传感器过高报警1返回值 As Integer
        Dim 传感器过高报警1延时值 As Integer
        Dim 传感器过高报警1动作 As Integer
        Dim 传感器过高报警2使能 As Integer
        Dim 传感器过高报警2阈值 As Integer
        Dim 传感器过高报警2返回值 As Integer
        Dim 传感器过高报警2延时值 As Integer
        Dim 传感器过高报警2动作 As Integer
        Dim 传感器过低报警1使能 As Integer
        Dim 传感器过低报警1阈值 As Integer
        Dim 传感器过低报警1返回值 As Integer
        Dim 传感器过低报警1延时值 As Integer
        Dim 传感器过低报警1动作 As Integer
        Dim 传感器过低报警2使能 As Integer
        Dim 传感器过低报警2阈值 As Integer
        Dim 传感器过低报警2返回值 As Integer
        Dim 传感器过低报警2延时值 As Integer
        Dim 传感器过低报警2动作 As Integer
        ''' <summary>
        ''' First of 8 consecutive X point positions. The Y points begin 8 entries later.
        ''' </summary>
        Dim 传感器第1个点X电阻 As Integer
        Dim 传感器第1个点Y值 As Integer
        ''' <summary>
        ''' Start of the 10 entries that hold the custom sensor name.
        ''' </summary>
        Dim 传感器字符串1 As Integer

    End Structure
End Class
