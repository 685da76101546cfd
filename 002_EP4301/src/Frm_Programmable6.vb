' Edits the settings of programmable sensor 6 by moving values between the form's controls and
' shared config tables. ReadValue copies BigConfig_2000 slots 209 to 225 and a string from
' BigConfig_4500 into the combo boxes, check boxes and EditConfig controls, and WriteValue copies
' them back. Load fills the three fixed combo lists, sets the captions, then reads. Closing the
' form writes, and re-enabling it reads or writes depending on ReadValueFlag. Choosing a sensor
' kind in ComboBox0 swaps ComboBox1's curve list and the editors' units and ranges, and WriteValue
' also copies a stored curve into BigConfig_1106 slots 80 to 95, while Button1 hands the current
' choice to CurveDefine and opens Frm_curve.
Imports NorleNix
Imports UserControl
Public Class Frm_Programmable6

#Region "form Events"

    ''' <summary>
    ''' Does nothing when the form becomes disabled; on re-enable, ReadValueFlag decides whether the
    ''' controls are refreshed from the config tables or their current state is pushed into them.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = False Then Exit Sub
        If ReadValueFlag = True Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Writing on close keeps the user's edits in the config tables even if nothing else wrote
        ' them before the form went away.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The lists are filled before ReadValue because setting SelectedIndex on a combo box with
        ' no items throws, which ReadValue would report as a read error.
        AddComboItem(ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)
        AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        AddComboItem(ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)
        Linguister()
        ReadValue()
    End Sub
#End Region
   
#Region "Read & Write Value"
    ''' <summary>
    ''' Loads every control from the config tables, collecting combo failures so that the other
    ''' fields still load, and shows one message if anything failed.
    ''' </summary>
    Private Sub ReadValue()
        Dim ErrTextNum As Boolean = False, ErrText As String = ""

        Try
            'Read Config Value
            Try
                ' ComboBox0 is set first because its SelectedIndexChanged handler, when the index
                ' actually changes, reloads ComboBox1's list and picks an index there. ComboBox1
                ' must be assigned afterwards, or the stored value would be overwritten.
                ComboBox0.SelectedIndex = BigConfig_2000.ConfigList(209).IndataValue
            Catch ex As Exception
                ' Each combo assignment has its own Try, so an out-of-range stored index leaves
                ' only that box unchanged and the remaining fields still load. Only the text of
                ' the last such exception is kept.
                ErrTextNum = True
                ErrText = ex.ToString
            End Try
            Try
                ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(210).IndataValue
            Catch ex As Exception
                ErrTextNum = True
                ErrText = ex.ToString
            End Try
            Try
                ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(211).IndataValue
            Catch ex As Exception
                ErrTextNum = True
                ErrText = ex.ToString
            End Try
            ' A flag counts as on only when the stored value is 1, and any other value unchecks
            ' the box. A failure from here on jumps straight to the outer Catch, and the controls
            ' after it stay unloaded.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(212).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(219).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(215).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(222).IndataValue = 1, True, False)

            ' The slots are grouped with each alarm flag followed by its values: 212 then 213-214,
            ' 219 then 220-221, 215 then 216-218, and 222 then 223-225. The values line up with
            ' the SetVal, Delay and Return captions set in Linguister.
            EditConfig1.CValue = Cint16(BigConfig_2000.ConfigList(213).IndataValue)
            EditConfig2.CValue = Cint16(BigConfig_2000.ConfigList(214).IndataValue)
            EditConfig3.CValue = Cint16(BigConfig_2000.ConfigList(220).IndataValue)
            EditConfig4.CValue = Cint16(BigConfig_2000.ConfigList(221).IndataValue)
            EditConfig5.CValue = Cint16(BigConfig_2000.ConfigList(216).IndataValue)
            EditConfig6.CValue = Cint16(BigConfig_2000.ConfigList(217).IndataValue)
            EditConfig7.CValue = Cint16(BigConfig_2000.ConfigList(218).IndataValue)
            EditConfig8.CValue = Cint16(BigConfig_2000.ConfigList(223).IndataValue)
            EditConfig9.CValue = Cint16(BigConfig_2000.ConfigList(224).IndataValue)
            EditConfig10.CValue = Cint16(BigConfig_2000.ConfigList(225).IndataValue)

            'Read String Value
            ComboBox4.Text = stringFromConfig(BigConfig_4500, 50, 10, False)

            ' The panels are synced here as well as in the CheckedChanged handlers, because those
            ' handlers fire only when Checked actually changes value.
            Panel1.Enabled = CheckBox1.Checked
            Panel2.Enabled = CheckBox2.Checked
            Panel3.Enabled = CheckBox3.Checked
            Panel4.Enabled = CheckBox4.Checked

            ' This is a deferred rethrow: any combo failure recorded above surfaces as the single
            ' message box below, after all other fields have been loaded.
            If ErrTextNum Then Throw New Exception(ErrText)
        Catch ex As Exception
            MsgBox(Me.[Text] + " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the controls back into the same slots ReadValue uses, then for curve types the code
    ''' marks as resistance it copies two rows of the selected built-in curve into BigConfig_1106.
    ''' </summary>
    Private Sub WriteValue()
        ' A SelectedIndex of -1 means nothing is selected, so that slot keeps its previous value
        ' instead of receiving -1.
        Try
            'Write Conig Value
            If ComboBox0.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(209).IndataValue = ComboBox0.SelectedIndex
            If ComboBox1.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(210).IndataValue = ComboBox1.SelectedIndex
            If ComboBox2.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(211).IndataValue = ComboBox2.SelectedIndex
            ' Check boxes are stored as 1 or 0, which matches ReadValue's test for 1.
            BigConfig_2000.ConfigList(212).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(219).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(215).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(222).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)

            ' The slot mapping is the same as in ReadValue, but values pass through Cuint16 on the
            ' way out where ReadValue used Cint16 on the way in.
            BigConfig_2000.ConfigList(213).IndataValue = Cuint16(EditConfig1.CValue)
            BigConfig_2000.ConfigList(214).IndataValue = Cuint16(EditConfig2.CValue)
            BigConfig_2000.ConfigList(220).IndataValue = Cuint16(EditConfig3.CValue)
            BigConfig_2000.ConfigList(221).IndataValue = Cuint16(EditConfig4.CValue)
            BigConfig_2000.ConfigList(216).IndataValue = Cuint16(EditConfig5.CValue)
            BigConfig_2000.ConfigList(217).IndataValue = Cuint16(EditConfig6.CValue)
            BigConfig_2000.ConfigList(218).IndataValue = Cuint16(EditConfig7.CValue)
            BigConfig_2000.ConfigList(223).IndataValue = Cuint16(EditConfig8.CValue)
            BigConfig_2000.ConfigList(224).IndataValue = Cuint16(EditConfig9.CValue)
            BigConfig_2000.ConfigList(225).IndataValue = Cuint16(EditConfig10.CValue)
            'Write String Value
            string2Config(ComboBox4.Text, BigConfig_4500, 50, 10)
            '基本参数校准
            Dim EditCurve(,) As String

            ' The sensor kind picks the curve table: 2 and 5 use Edit_OilIn_Curve, 3 and 6 use
            ' Edit_FuelIn_Curve, and every other index, including 0 and -1, uses Edit_TemIn_Curve.
            ' Curve indices not listed in the inner Case copy nothing, and slots 80 to 95 keep
            ' their earlier values.
            Select Case ComboBox0.SelectedIndex
                Case 2, 5   '油压
                    EditCurve = Edit_OilIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        Case 2 To 8, 11, 12, 13 '电阻
                            For i As Integer = 0 To 7
                                ' Each table cell holds eight fixed-width 5-character fields, and
                                ' Mid takes field i starting at i*5+1, so i = 3 reads characters
                                ' 16 to 20. Val then turns that field into a number, so a field of
                                ' "  150" gives 150. Row 0 fills slots 80-87 and row 1 fills slots
                                ' 88-95.
                                BigConfig_1106.ConfigList(80 + i).IndataValue = Val(Mid(EditCurve(0, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                                BigConfig_1106.ConfigList(80 + 8 + i).IndataValue = Val(Mid(EditCurve(1, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                            Next
                    End Select
                Case 3, 6   '液位
                    EditCurve = Edit_FuelIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        ' The level table is copied for only four curve indices, which is a
                        ' narrower set than the oil and temperature branches use.
                        Case 2, 3, 6, 7 '电阻
                            For i As Integer = 0 To 7
                                BigConfig_1106.ConfigList(80 + i).IndataValue = Val(Mid(EditCurve(0, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                                BigConfig_1106.ConfigList(80 + 8 + i).IndataValue = Val(Mid(EditCurve(1, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                            Next
                    End Select
                Case Else
                    EditCurve = Edit_TemIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        Case 2 To 8, 11 To 13 '电阻
                            For i As Integer = 0 To 7
                                BigConfig_1106.ConfigList(80 + i).IndataValue = Val(Mid(EditCurve(0, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                                BigConfig_1106.ConfigList(80 + 8 + i).IndataValue = Val(Mid(EditCurve(1, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                            Next
                    End Select
            End Select

        Catch ex As Exception
            ' Any failure, including one in the curve copy, produces this one message, and slots
            ' written before the failure keep their new values.
            MsgBox(Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the captions in Simplified or Traditional Chinese when Common.Language matches, and in
    ''' English for any other value. All three branches assign the same set of controls.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.简体中文 Then
            GroupBox1.Text = "可编程6传感器"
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
            GroupBox1.Text = "可編程6傳感器"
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
            GroupBox1.Text = "Programmable Sensor 6"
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
#End Region


    ''' <summary>
    ''' The current curve index is saved before ComboBox1 is reloaded, with -1 treated as 0. After
    ''' AddComboItem runs, that index is restored only if it is below the new Items.Count; otherwise
    ''' 0 is chosen. For example, index 12 against a list of 10 items falls back to 0.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Dim TempIndex As Integer
        TempIndex = ComboBox1.SelectedIndex
        If TempIndex = -1 Then TempIndex = 0
        Select Case ComboBox0.SelectedIndex
            Case 0      '无
                ' Index 0 disables Panel0 but still loads the temperature list and temperature
                ' ranges.
                Panel0.Enabled = False
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If TempIndex >= ComboBox1.Items.Count Then ComboBox1.SelectedIndex = 0 Else ComboBox1.SelectedIndex = TempIndex
                ' Only the SetVal and Return editors (1, 3, 5, 6, 8 and 9) get new units and
                ' limits, while the Delay editors keep theirs. An index outside 0 to 6 changes
                ' nothing here.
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
            Case 1, 4   '温度
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If TempIndex >= ComboBox1.Items.Count Then ComboBox1.SelectedIndex = 0 Else ComboBox1.SelectedIndex = TempIndex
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
            Case 2, 5   '油压
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
                If TempIndex >= ComboBox1.Items.Count Then ComboBox1.SelectedIndex = 0 Else ComboBox1.SelectedIndex = TempIndex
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
            Case 3, 6   '液位
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Level_C, Level_TW, Level_E)
                If TempIndex >= ComboBox1.Items.Count Then ComboBox1.SelectedIndex = 0 Else ComboBox1.SelectedIndex = TempIndex
                ' Level values are limited to 0-300 % instead of the 0-1000 used for temperature
                ' and pressure.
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
    ''' Button1 opens the curve editor. For temperature and oil it is disabled at curve index 0 and
    ''' above 10, and for level at 0, 6 and 7. With sensor kind 0 or no selection, the button keeps
    ''' whatever state it had.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox0.SelectedIndex
            Case 1, 4   '温度
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 10 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 2, 5   '油压
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 10 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 3, 6   '液位
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex = 6 Or ComboBox1.SelectedIndex = 7 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Panel1 is editable only while this box is checked, and the next three handlers do the same
    ''' for Panel2 to Panel4.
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
    ''' CurveDefine is filled before Frm_curve opens and read back after it closes. The base offsets
    ''' 80 and 88 are the same BigConfig_1106 slots that WriteValue fills for curve rows 0 and 1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Pro = True
        CurveDefine.Curve_Pro_BaseX = 80
        CurveDefine.Curve_Pro_BaseY = 88
        Select Case ComboBox0.SelectedIndex
            Case 2, 5   '油压
                CurveDefine.Curve_Type = _Curve_Type.油压
                ' Curve_User is 1 for the user-defined indices, which are 1, 9 and 10 here and 1,
                ' 4 and 5 for level, and Curve_DefineName says which custom kind it is. Every
                ' other index gets 0 and the resistance name.
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = 1
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 9 Then    '_4_20mA
                    CurveDefine.Curve_User = 1
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 10 Then
                    CurveDefine.Curve_User = 1
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = 0
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case 3, 6   '液位
                CurveDefine.Curve_Type = _Curve_Type.液位
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = 1
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 4 Then    '_4_20mA
                    CurveDefine.Curve_User = 1
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 5 Then
                    CurveDefine.Curve_User = 1
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = 0
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case Else
                CurveDefine.Curve_Type = _Curve_Type.温度
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = 1
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 9 Then    '_4_20mA
                    CurveDefine.Curve_User = 1
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 10 Then
                    CurveDefine.Curve_User = 1
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = 0
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If

        End Select
        ' ShowDialog blocks until the dialog is closed. Curve_Index is then read back so that a
        ' choice made in the dialog becomes ComboBox1's selection, and if the index changed, the
        ' Button1 enable check runs again.
        Dim frmcurve As New Frm_curve
        frmcurve.ShowDialog()
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        frmcurve.Close()
    End Sub

    ''' <summary>
    ''' Whenever the name box text differs from the Info(info_Text.输入显示内容) text, the box is passed
    ''' to ChkTxtMaxByte_UTF8 with a limit of 20. Text equal to that Info text is left alone.
    ''' </summary>
    Private Sub cboStr_1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.TextChanged
        Dim comb As ComboBox = sender
        If comb.Text <> Info(info_Text.输入显示内容) Then
            ChkTxtMaxByte_UTF8(sender, 20)
        End If
    End Sub
End Class
