' Edits the settings of one programmable sensor channel: sensor type, curve, open-circuit action,
' a custom name, and four limit groups (high and low shutdown, high and low warning), each with an
' enable flag and its own set, return or delay values. The values live in the shared
' BigConfig_2000 list at entries 192–208, and the name lives in BigConfig_4500 starting at entry
' 40. ReadValue copies them into the controls at load and whenever the form is re-enabled with
' ReadValueFlag set. WriteValue copies them back when the form closes or is re-enabled without
' that flag. Picking a sensor type reloads the curve list and resets the editors' units and
' ranges, and the curve choice decides whether Button1 can open the curve editor. WriteValue also
' copies a built-in curve's eight X and Y points into BigConfig_1106 entries 64–79, the same base
' entries that Button1_Click gives the curve editor.
Imports NorleNix
Imports NorleNix.SharedFun
Public Class Frm_Programmable5

    ''' <summary>
    ''' Acts only when the form becomes enabled, not when it is disabled. ReadValueFlag is set
    ''' outside this form and chooses between reloading the controls from the config lists and
    ''' saving the controls into them.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If (ReadValueFlag = True) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always saves the current control values into the config lists. A failure in
    ''' WriteValue only shows a message box and does not stop the close.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The combo lists must be filled before ReadValue sets SelectedIndex, otherwise every stored
    ''' index would be out of range and ReadValue would report an error. ComboBox1 starts with the
    ''' temperature list; ComboBox0_SelectedIndexChanged replaces it once ReadValue sets the sensor
    ''' type.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox0, ParaSet_EP4301.Sensor_Type_C, ParaSet_EP4301.Sensor_Type_TW, ParaSet_EP4301.Sensor_Type_E)
        AddComboItem(ComboBox1, ParaSet_EP4301.Temperature_C, ParaSet_EP4301.Temperature_TW, ParaSet_EP4301.Temperature_E)
        AddComboItem(ComboBox2, ParaSet_EP4301.Sensor_Action_C, ParaSet_EP4301.Sensor_Action_TW, ParaSet_EP4301.Sensor_Action_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Each combo assignment has its own Try, so one stored index outside its list's range does not
    ''' stop the other fields from loading. The last such error is kept in str and raised again at
    ''' the end, so the user still sees one message. An exception on any later line jumps straight
    ''' to the outer Catch, and the remaining controls keep their previous values.
    ''' </summary>
    Private Sub ReadValue()
        Dim flg As Boolean = False
        Dim str As String = ""

        Try
            Try
                ' ComboBox0 must be set before ComboBox1. Its SelectedIndexChanged handler reloads
                ' ComboBox1's list for the sensor type and resets its selection, and the next
                ' assignment then replaces that selection with the stored curve index.
                ComboBox0.SelectedIndex = BigConfig_2000.ConfigList(192).IndataValue
            Catch ex As Exception
                flg = True
                str = ex.ToString
            End Try

            Try
                ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(193).IndataValue
            Catch ex As Exception
                flg = True
                str = ex.ToString
            End Try

            Try
                ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(194).IndataValue
            Catch ex As Exception
                flg = True
                str = ex.ToString
            End Try

            ' A flag counts as on only when the stored value is 1; any other value shows
            ' unchecked. The entries are grouped by limit: 195–197 high shutdown (flag, set,
            ' delay), 198–201 high warning (flag, set, return, delay), 202–204 low shutdown, and
            ' 205–208 low warning. That is why the entry numbers below do not follow the order of
            ' the controls.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(195).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(202).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(198).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(205).IndataValue = 1, True, False)
            ' ReadValue reads these with Cint16 and WriteValue writes them with Cuint16. Keep the
            ' two in step if an entry number changes.
            EditConfig1.CValue = Cint16(BigConfig_2000.ConfigList(196).IndataValue)
            EditConfig2.CValue = Cint16(BigConfig_2000.ConfigList(197).IndataValue)
            EditConfig3.CValue = Cint16(BigConfig_2000.ConfigList(203).IndataValue)
            EditConfig4.CValue = Cint16(BigConfig_2000.ConfigList(204).IndataValue)
            EditConfig5.CValue = Cint16(BigConfig_2000.ConfigList(199).IndataValue)
            EditConfig6.CValue = Cint16(BigConfig_2000.ConfigList(200).IndataValue)
            EditConfig7.CValue = Cint16(BigConfig_2000.ConfigList(201).IndataValue)
            EditConfig8.CValue = Cint16(BigConfig_2000.ConfigList(206).IndataValue)
            EditConfig9.CValue = Cint16(BigConfig_2000.ConfigList(207).IndataValue)
            EditConfig10.CValue = Cint16(BigConfig_2000.ConfigList(208).IndataValue)

            ' The custom name is held in 10 entries of BigConfig_4500 starting at 40.
            ' string2Config in WriteValue uses the same offset and count.
            ComboBox4.Text = stringFromConfig(BigConfig_4500, 40, 10, False)

            ' The CheckedChanged handlers fire only when Checked actually changes, so a load that
            ' leaves a box unchanged would not update its panel. The panels are therefore set
            ' directly here.
            Panel1.Enabled = CheckBox1.Checked
            Panel2.Enabled = CheckBox2.Checked
            Panel3.Enabled = CheckBox3.Checked
            Panel4.Enabled = CheckBox4.Checked

            ' Raised again here so that the outer Catch shows the reload message only after every
            ' other field has been filled.
            If (flg = True) Then
                Throw New Exception(str)
            End If
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the controls using the same entry numbers as ReadValue, then copies the selected
    ''' built-in curve table into BigConfig_1106. The whole body is one Try. A failure partway
    ''' leaves the earlier entries updated and the later ones untouched, and only a message box
    ''' reports it.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' SelectedIndex is -1 when nothing is chosen. In that case the stored value is left as
            ' it was rather than being overwritten with -1.
            If ComboBox0.SelectedIndex >= 0 Then
                BigConfig_2000.ConfigList(192).IndataValue = ComboBox0.SelectedIndex
            End If
            If ComboBox1.SelectedIndex >= 0 Then
                BigConfig_2000.ConfigList(193).IndataValue = ComboBox1.SelectedIndex
            End If
            If ComboBox2.SelectedIndex >= 0 Then
                BigConfig_2000.ConfigList(194).IndataValue = ComboBox2.SelectedIndex
            End If

            BigConfig_2000.ConfigList(195).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(202).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(198).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(205).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)

            BigConfig_2000.ConfigList(196).IndataValue = Cuint16(EditConfig1.CValue)
            BigConfig_2000.ConfigList(197).IndataValue = Cuint16(EditConfig2.CValue)
            BigConfig_2000.ConfigList(203).IndataValue = Cuint16(EditConfig3.CValue)
            BigConfig_2000.ConfigList(204).IndataValue = Cuint16(EditConfig4.CValue)
            BigConfig_2000.ConfigList(199).IndataValue = Cuint16(EditConfig5.CValue)
            BigConfig_2000.ConfigList(200).IndataValue = Cuint16(EditConfig6.CValue)
            BigConfig_2000.ConfigList(201).IndataValue = Cuint16(EditConfig7.CValue)
            BigConfig_2000.ConfigList(206).IndataValue = Cuint16(EditConfig8.CValue)
            BigConfig_2000.ConfigList(207).IndataValue = Cuint16(EditConfig9.CValue)
            BigConfig_2000.ConfigList(208).IndataValue = Cuint16(EditConfig10.CValue)

            string2Config(ComboBox4.Text, BigConfig_4500, 40, 10)

            ' Only built-in curves are copied. Each sensor kind picks its own table, and the inner
            ' Select lists the curve indices that have a built-in entry. An empty Case falls out
            ' of the Select into the copy loop. Every other index leaves through Exit Sub,
            ' including the indices that Button1_Click marks with Curve_User, so a curve drawn in
            ' the editor is not overwritten.
            Select Case ComboBox0.SelectedIndex
                ' Pressure: indices 2–8 and 11–13 are copied. Indices 0, 1, 9, 10 and anything
                ' above 13 exit without copying.
                Case 2, 5
                    Dim obj_2(,) As String = Edit_OilIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        Case 2
                        Case 3
                        Case 4
                        Case 5
                        Case 6
                        Case 7
                        Case 8
                        Case 9 '用户4-20
                            Exit Sub
                        Case 10 '用户0-5
                            Exit Sub
                        Case 11
                        Case 12
                        Case 13
                        Case Else
                            Exit Sub
                    End Select
                    ' Each table row holds eight numbers in fixed 5-character fields. Row 0 gives
                    ' the X points for entries 64–71, and row 1 gives the Y points for entries
                    ' 72–79. For example, for i = 3, Mid takes characters 16–20. Val parses that
                    ' text, giving 0 for an empty or non-numeric field, and Math.Round turns it
                    ' into a whole number. The column is the curve index, so the table needs a
                    ' column for every index that reaches this loop.
                    For i As Integer = 0 To 7
                        BigConfig_1106.ConfigList(i + 64).IndataValue = Math.Round(Val(Mid(obj_2(0, ComboBox1.SelectedIndex), i * 5 + 1, 5)))
                        BigConfig_1106.ConfigList(i + 72).IndataValue = Math.Round(Val(Mid(obj_2(1, ComboBox1.SelectedIndex), i * 5 + 1, 5)))
                    Next

                ' Level: only indices 2, 3, 6 and 7 are copied. Indices 4 and 5 exit explicitly,
                ' and all other indices exit through Case Else.
                Case 3, 6
                    Dim obj_2(,) As String = Edit_FuelIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        Case 2
                        Case 3
                        Case 4
                            Exit Sub
                        Case 5
                            Exit Sub
                        Case 6
                        Case 7
                        Case Else
                            Exit Sub
                    End Select
                    For i As Integer = 0 To 7
                        BigConfig_1106.ConfigList(i + 64).IndataValue = Math.Round(Val(Mid(obj_2(0, ComboBox1.SelectedIndex), i * 5 + 1, 5)))
                        BigConfig_1106.ConfigList(i + 72).IndataValue = Math.Round(Val(Mid(obj_2(1, ComboBox1.SelectedIndex), i * 5 + 1, 5)))
                    Next

                ' Temperature covers sensor types 0, 1 and 4, and also any other value including
                ' -1. Indices 2–8 and 11–13 are copied, and every other index exits.
                Case Else
                    Dim obj_2(,) As String = Edit_TemIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        Case 2 '欧美大众
                        Case 3
                        Case 4 '水温1
                        Case 5
                        Case 6
                        Case 7
                        Case 8
                        Case 11
                        Case 12
                        Case 13
                        Case Else
                            Exit Sub
                    End Select
                    For i As Integer = 0 To 7
                        BigConfig_1106.ConfigList(i + 64).IndataValue = Math.Round(Val(Mid(obj_2(0, ComboBox1.SelectedIndex), i * 5 + 1, 5)))
                        BigConfig_1106.ConfigList(i + 72).IndataValue = Math.Round(Val(Mid(obj_2(1, ComboBox1.SelectedIndex), i * 5 + 1, 5)))
                    Next
            End Select

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the captions for simplified Chinese, for traditional Chinese, or in English for any
    ''' other language setting. The editor captions follow the group layout: set and delay for the
    ''' two shutdown groups, and set, return and delay for the two warning groups.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "可编程5传感器"
            Label_1.Text = "传感器选择"
            Label_2.Text = "自定义传感器名称"
            Label_3.Text = "曲线类型"
            Label_4.Text = "开路动作"
            Label_5.Text = "传感器类型"

            CheckBox1.Text = "过高停机"
            CheckBox2.Text = "过低停机"
            CheckBox3.Text = "过高警告"
            CheckBox4.Text = "过低警告"

            EditConfig1.CName = "设置值"
            EditConfig2.CName = "延时值"
            EditConfig3.CName = "设置值"
            EditConfig4.CName = "延时值"
            EditConfig5.CName = "设置值"
            EditConfig6.CName = "返回值"
            EditConfig7.CName = "延时值"
            EditConfig8.CName = "设置值"
            EditConfig9.CName = "返回值"
            EditConfig10.CName = "延时值"
        ElseIf Common.Language = Common._Language.繁体中文 Then
            GroupBox1.Text = "可編程5傳感器"
            Label_1.Text = "傳感器選擇"
            Label_2.Text = "自定義傳感器名稱"
            Label_3.Text = "曲綫類型"
            Label_4.Text = "開路動作"
            Label_5.Text = "傳感器類型"

            CheckBox1.Text = "過高停機"
            CheckBox2.Text = "過低停機"
            CheckBox3.Text = "過高警告"
            CheckBox4.Text = "過低警告"

            EditConfig1.CName = "設置值"
            EditConfig2.CName = "延時值"
            EditConfig3.CName = "設置值"
            EditConfig4.CName = "延時值"
            EditConfig5.CName = "設置值"
            EditConfig6.CName = "返回值"
            EditConfig7.CName = "延時值"
            EditConfig8.CName = "設置值"
            EditConfig9.CName = "返回值"
            EditConfig10.CName = "延時值"
        Else
            GroupBox1.Text = "Programmable Sensor 5"
            Label_1.Text = "Sensor Type"
            Label_2.Text = "Sensor Name"
            Label_3.Text = "Curve Type"
            Label_4.Text = "Open ACT"
            Label_5.Text = "Sensor Output Type"

            CheckBox1.Text = "Over Shutdown"
            CheckBox2.Text = "Under Shutdown"
            CheckBox3.Text = "Over Warn"
            CheckBox4.Text = "Under Warn"

            EditConfig1.CName = "SetVal"
            EditConfig2.CName = "Delay"
            EditConfig3.CName = "SetVal"
            EditConfig4.CName = "Delay"
            EditConfig5.CName = "SetVal"
            EditConfig6.CName = "Return"
            EditConfig7.CName = "Delay"
            EditConfig8.CName = "SetVal"
            EditConfig9.CName = "Return"
            EditConfig10.CName = "Delay"
        End If
    End Sub
#Region "组件程序"
    ''' <summary>
    ''' Reloads ComboBox1 with the curve list for the chosen sensor kind. It then sets the unit and
    ''' range on the six threshold editors (1, 3, 5, 6, 8 and 9) and leaves the delay editors alone.
    ''' The old curve index is kept only if the new list is long enough: index 12 survives only if
    ''' the list has at least 13 items, otherwise the selection falls back to 0. A previous value of
    ''' -1 also becomes 0. Changing ComboBox1.SelectedIndex here runs its own handler, which
    ''' refreshes Button1.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Dim SelectIndex1 As Integer = ComboBox1.SelectedIndex
        If SelectIndex1 = -1 Then
            SelectIndex1 = 0
        End If
        ' Any other ComboBox0 index, including -1, changes nothing here.
        Select Case ComboBox0.SelectedIndex
            ' Type 0 uses the same temperature list and ranges as types 1 and 4, but it disables
            ' Panel0.
            Case 0
                Panel0.Enabled = False
                AddComboItem(ComboBox1, ParaSet_EP4301.Temperature_C, ParaSet_EP4301.Temperature_TW, ParaSet_EP4301.Temperature_E)
                If SelectIndex1 >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = SelectIndex1
                End If

                EditConfig1.CRange = "(0-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

                EditConfig5.CRange = "(0-1000)°C"
                EditConfig5.CUnit = "°C"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = 0

                EditConfig6.CRange = "(0-1000)°C"
                EditConfig6.CUnit = "°C"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = 0

                EditConfig8.CRange = "(0-1000)°C"
                EditConfig8.CUnit = "°C"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = 0

                EditConfig9.CRange = "(0-1000)°C"
                EditConfig9.CUnit = "°C"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = 0

            Case 1, 4
                Panel0.Enabled = True
                AddComboItem(ComboBox1, ParaSet_EP4301.Temperature_C, ParaSet_EP4301.Temperature_TW, ParaSet_EP4301.Temperature_E)
                If SelectIndex1 >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = SelectIndex1
                End If

                EditConfig1.CRange = "(0-1000)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

                EditConfig5.CRange = "(0-1000)°C"
                EditConfig5.CUnit = "°C"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = 0

                EditConfig6.CRange = "(0-1000)°C"
                EditConfig6.CUnit = "°C"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = 0

                EditConfig8.CRange = "(0-1000)°C"
                EditConfig8.CUnit = "°C"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = 0

                EditConfig9.CRange = "(0-1000)°C"
                EditConfig9.CUnit = "°C"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = 0

            Case 2, 5
                Panel0.Enabled = True
                AddComboItem(ComboBox1, ParaSet_EP4301.Pressure_C, ParaSet_EP4301.Pressure_TW, ParaSet_EP4301.Pressure_E)
                If SelectIndex1 >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = SelectIndex1
                End If

                EditConfig1.CRange = "(0-1000)kPa"
                EditConfig1.CUnit = "kPa"
                EditConfig1.CTrackMax = 1000
                EditConfig1.CTrackMin = 0

                EditConfig3.CRange = "(0-1000)kPa"
                EditConfig3.CUnit = "kPa"
                EditConfig3.CTrackMax = 1000
                EditConfig3.CTrackMin = 0

                EditConfig5.CRange = "(0-1000)kPa"
                EditConfig5.CUnit = "kPa"
                EditConfig5.CTrackMax = 1000
                EditConfig5.CTrackMin = 0

                EditConfig6.CRange = "(0-1000)kPa"
                EditConfig6.CUnit = "kPa"
                EditConfig6.CTrackMax = 1000
                EditConfig6.CTrackMin = 0

                EditConfig8.CRange = "(0-1000)kPa"
                EditConfig8.CUnit = "kPa"
                EditConfig8.CTrackMax = 1000
                EditConfig8.CTrackMin = 0

                EditConfig9.CRange = "(0-1000)kPa"
                EditConfig9.CUnit = "kPa"
                EditConfig9.CTrackMax = 1000
                EditConfig9.CTrackMin = 0

            Case 3, 6
                Panel0.Enabled = True
                AddComboItem(ComboBox1, ParaSet_EP4301.Level_C, ParaSet_EP4301.Level_TW, ParaSet_EP4301.Level_E)
                If SelectIndex1 >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = SelectIndex1
                End If

                ' Level thresholds use a 0–300 % track instead of the 0–1000 range used for
                ' temperature and pressure.
                EditConfig1.CRange = "(0-300)%"
                EditConfig1.CUnit = "%"
                EditConfig1.CTrackMax = 300
                EditConfig1.CTrackMin = 0

                EditConfig3.CRange = "(0-300)%"
                EditConfig3.CUnit = "%"
                EditConfig3.CTrackMax = 300
                EditConfig3.CTrackMin = 0

                EditConfig5.CRange = "(0-300)%"
                EditConfig5.CUnit = "%"
                EditConfig5.CTrackMax = 300
                EditConfig5.CTrackMin = 0

                EditConfig6.CRange = "(0-300)%"
                EditConfig6.CUnit = "%"
                EditConfig6.CTrackMax = 300
                EditConfig6.CTrackMin = 0

                EditConfig8.CRange = "(0-300)%"
                EditConfig8.CUnit = "%"
                EditConfig8.CTrackMax = 300
                EditConfig8.CTrackMin = 0

                EditConfig9.CRange = "(0-300)%"
                EditConfig9.CUnit = "%"
                EditConfig9.CTrackMax = 300
                EditConfig9.CTrackMin = 0

        End Select
    End Sub

    ''' <summary>
    ''' Button1 opens the curve editor. It is enabled for curve indices 1–10 on temperature types 1
    ''' and 4 and on pressure types 2 and 5. On level types it is enabled for every index except 0,
    ''' 6 and 7. For sensor type 0 or no selection, Button1 keeps whatever state it already had.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox0.SelectedIndex
            Case 1, 4
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 10 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If

            Case 2, 5
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 10 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If

            Case 3, 6
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex = 6 Or ComboBox1.SelectedIndex = 7 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If

        End Select
    End Sub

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
    ''' Passes the editor its settings through the shared CurveDefine fields. The base entries 64
    ''' and 72 match where WriteValue writes the X and Y points.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Pro = True
        CurveDefine.Curve_Pro_BaseX = 64
        CurveDefine.Curve_Pro_BaseY = 72

        ' Pressure and temperature treat indices 1, 9 and 10 as user curves (resistance, 4–20 mA
        ' and 0–5 V); level uses 1, 4 and 5. These are exactly the indices WriteValue skips. For
        ' any other index, Curve_User is False and the resistance name is set as the default.
        Select Case ComboBox0.SelectedIndex
            Case 2, 5
                CurveDefine.Curve_Type = _Curve_Type.油压
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 9 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 10 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If

            Case 3, 6
                CurveDefine.Curve_Type = _Curve_Type.液位
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 4 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 5 Then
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
                ElseIf ComboBox1.SelectedIndex = 9 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 10 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
        End Select
        ' ShowDialog blocks until the editor closes. The index the editor leaves in
        ' CurveDefine.Curve_Index is then selected, which reruns ComboBox1_SelectedIndexChanged if
        ' the index changed.
        Dim f As New Frm_curve
        f.ShowDialog()
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        f.Close()
    End Sub

    ''' <summary>
    ''' ComboBox4 holds the custom name that is stored in 10 entries from offset 40. Its text is
    ''' passed to ChkTxtMaxByte_UTF8 with a limit of 20, except when it equals the text returned by
    ''' Info(info_Text.输入显示内容). The cast assumes the sender is a ComboBox, which holds because only
    ''' ComboBox4 is wired to this handler.
    ''' </summary>
    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.TextChanged
        Dim cbo As ComboBox = CType(sender, ComboBox)
        If cbo.Text <> Info(info_Text.输入显示内容) Then ChkTxtMaxByte_UTF8(sender, 20)
    End Sub
#End Region
End Class
