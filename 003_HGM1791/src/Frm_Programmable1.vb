' Edits the settings of one programmable sensor input by binding form controls to fixed slots of
' the shared BigConfig_2000.ConfigList. Slot 0 is the sensor type, 1 the curve and 2 the
' open-circuit action; 3, 6, 9 and 13 are the four alarm enables, the slots between them hold
' their set, return and delay values, and 17–32 hold an eight-point curve. ReadValue copies the
' list into the controls on load, and on re-enable when ReadValueFlag is set. WriteValue copies
' the controls back on re-enable otherwise, and on close. Changing the sensor type rebuilds the
' curve list, retunes units and limits, and loads defaults from InitValue_Config_2000.
Imports NorleNix
Imports NorleNix.SharedFun

Public Class Frm_Programmable1
    ''' <summary>
    ''' Acts only when the form becomes enabled. The global ReadValueFlag decides the direction:
    ''' either refresh the controls from ConfigList or push the controls' current values into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing writes the controls into ConfigList, so edits are kept without a separate save step.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Combos are filled first. Linguister then sets the captions and appends the fifth sensor-type
    ''' entry (index 4). Only after that does ReadValue select stored indexes, which would otherwise
    ''' fall outside the lists.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        AddComboItem(ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)
        AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        AddComboItem(ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Loads ConfigList into the controls. The sensor type goes first because selecting it fires
    ''' ComboBox0_SelectedIndexChanged, which rebuilds the curve list and overwrites every control
    ''' with defaults. The stored values assigned after it then replace those defaults.
    ''' </summary>
    Private Sub ReadValue()
        ' Each combo assignment has its own Try, so one out-of-range stored index (e.g. 7 in a
        ' three-item list, where SelectedIndex throws) doesn't stop the rest from loading. Only
        ' the last error text is kept.
        Dim isError As Boolean = False
        Dim ErrorInfo As String = ""
        Try
            Try
                ComboBox0.SelectedIndex = BigConfig_2000.ConfigList(0).IndataValue
            Catch ex As Exception
                isError = True
                ErrorInfo = ex.ToString
            End Try
            Try
                ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(1).IndataValue
            Catch ex As Exception
                isError = True
                ErrorInfo = ex.ToString
            End Try
            Try
                ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(2).IndataValue
            Catch ex As Exception
                isError = True
                ErrorInfo = ex.ToString
            End Try

            ' A stored 1 checks the box; any other value, including 2, clears it. These lines have
            ' no Try of their own, so a failure here skips everything below it and goes straight
            ' to the message box.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(3).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(6).IndataValue = 1, True, False)
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(9).IndataValue = 1, True, False)
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(13).IndataValue = 1, True, False)

            ' Slots 4/5, 7/8, 10–12 and 14–16 are the values grouped under the four enables. The
            ' stored word goes through Cint16 here and through Cuint16 in WriteValue, so the two
            ' conversions must be changed together.
            EditConfig1.CValue = Cint16(BigConfig_2000.ConfigList(4).IndataValue)
            EditConfig2.CValue = Cint16(BigConfig_2000.ConfigList(5).IndataValue)
            EditConfig3.CValue = Cint16(BigConfig_2000.ConfigList(7).IndataValue)
            EditConfig4.CValue = Cint16(BigConfig_2000.ConfigList(8).IndataValue)
            EditConfig5.CValue = Cint16(BigConfig_2000.ConfigList(10).IndataValue)
            EditConfig6.CValue = Cint16(BigConfig_2000.ConfigList(11).IndataValue)
            EditConfig7.CValue = Cint16(BigConfig_2000.ConfigList(12).IndataValue)
            EditConfig8.CValue = Cint16(BigConfig_2000.ConfigList(14).IndataValue)
            EditConfig9.CValue = Cint16(BigConfig_2000.ConfigList(15).IndataValue)
            EditConfig10.CValue = Cint16(BigConfig_2000.ConfigList(16).IndataValue)

            ' The custom sensor name is kept in Config_string, not in ConfigList.
            ComboBox4.Text = Config_string.传感器1字符串

            ' The panels are synced here as well as in the CheckedChanged handlers, because those
            ' handlers fire only when Checked actually changes.
            Panel1.Enabled = CheckBox1.Checked
            Panel2.Enabled = CheckBox2.Checked
            Panel3.Enabled = CheckBox3.Checked
            Panel4.Enabled = CheckBox4.Checked

            ' ErrorInfo is set only when a combo assignment failed. Rethrowing sends that case to
            ' the same message box as any other failure.
            If ErrorInfo <> Nothing Then
                Throw New Exception(ErrorInfo)
            End If


        Catch ex As Exception
            ' The user is told to read the configuration again; controls assigned before the
            ' failure keep their new values.
            MsgBox(Me.Text & " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the controls back into ConfigList and, for a built-in curve, fills the curve points.
    ''' Combo slots are written only when something is selected, so an empty selection (-1) leaves
    ''' the stored value untouched.
    ''' </summary>
    Private Sub WriteValue()
        Try
            If ComboBox0.SelectedIndex >= 0 Then
                BigConfig_2000.ConfigList(0).IndataValue = ComboBox0.SelectedIndex
            End If
            If ComboBox1.SelectedIndex >= 0 Then
                BigConfig_2000.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            End If
            If ComboBox2.SelectedIndex >= 0 Then
                BigConfig_2000.ConfigList(2).IndataValue = ComboBox2.SelectedIndex
            End If
            ' Enables are stored as 1 or 0, matching ReadValue's test for 1.
            BigConfig_2000.ConfigList(3).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_2000.ConfigList(6).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            BigConfig_2000.ConfigList(9).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            BigConfig_2000.ConfigList(13).IndataValue = IIf(CheckBox4.Checked, 1, 0)

            BigConfig_2000.ConfigList(4).IndataValue = Cuint16(EditConfig1.CValue)
            BigConfig_2000.ConfigList(5).IndataValue = Cuint16(EditConfig2.CValue)
            BigConfig_2000.ConfigList(7).IndataValue = Cuint16(EditConfig3.CValue)
            BigConfig_2000.ConfigList(8).IndataValue = Cuint16(EditConfig4.CValue)
            BigConfig_2000.ConfigList(10).IndataValue = Cuint16(EditConfig5.CValue)
            BigConfig_2000.ConfigList(11).IndataValue = Cuint16(EditConfig6.CValue)
            BigConfig_2000.ConfigList(12).IndataValue = Cuint16(EditConfig7.CValue)
            BigConfig_2000.ConfigList(14).IndataValue = Cuint16(EditConfig8.CValue)
            BigConfig_2000.ConfigList(15).IndataValue = Cuint16(EditConfig9.CValue)
            BigConfig_2000.ConfigList(16).IndataValue = Cuint16(EditConfig10.CValue)

            Config_string.传感器1字符串 = ComboBox4.Text  'write first sensor name

            Dim TxtArray(,) As String = Nothing
            Dim i As Integer

            ' Picks the curve table by sensor type: 2 is pressure, 3 is level, and everything
            ' else, including 0, 4 and -1, is temperature. Only built-in curve indexes copy table
            ' points (3–13, 3–5 and 3–11 respectively). Other indexes leave slots 17–32 as they
            ' are, which keeps points edited in Frm_curve.
            Select Case ComboBox0.SelectedIndex
                Case 2 '油压
                    TxtArray = Edit_OilIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        Case 3 To 13
                            For i = 0 To 7
                                ' Each table row string holds eight 5-character fields, and point
                                ' i starts at character i*5+1; for example, i=3 reads characters
                                ' 16–20. Row 0 fills the X slots 17–24 and row 1 the Y slots
                                ' 25–32. Val turns a blank or non-numeric field into 0.
                                BigConfig_2000.ConfigList(17 + i).IndataValue = Val(Mid$(TxtArray(0, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                                BigConfig_2000.ConfigList(25 + i).IndataValue = Val(Mid$(TxtArray(1, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                            Next i
                    End Select
                Case 3 '液位
                    TxtArray = Edit_FuelIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        Case 3 To 5
                            For i = 0 To 7
                                BigConfig_2000.ConfigList(17 + i).IndataValue = Val(Mid$(TxtArray(0, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                                BigConfig_2000.ConfigList(25 + i).IndataValue = Val(Mid$(TxtArray(1, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                            Next i
                    End Select
                Case Else    '温度
                    TxtArray = Edit_TemIn_Curve
                    Select Case ComboBox1.SelectedIndex
                        Case 3 To 11
                            For i = 0 To 7
                                BigConfig_2000.ConfigList(17 + i).IndataValue = Val(Mid$(TxtArray(0, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                                BigConfig_2000.ConfigList(25 + i).IndataValue = Val(Mid$(TxtArray(1, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                            Next i
                    End Select
            End Select
        Catch ex As Exception
            ' Any failure, such as an index past the table's bounds, stops the remaining writes;
            ' slots already written keep their new values.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the captions for Common.Language: Chinese, Taiwanese in traditional characters, or
    ''' English for any other value. Each call also appends one entry to ComboBox0, so Load calls it
    ''' once, after the list is filled.
    ''' </summary>
    Sub Linguister()
        Select Case Common.Language
            Case Common._Language.Chinese
                GroupBox1.Text = "可编程1传感器(T6)"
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
                ComboBox0.Items.Add("4 复用为输入口1")
            Case Common._Language.Taiwanese
                GroupBox1.Text = "可編程1傳感器(T6)"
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
                ComboBox0.Items.Add("4 複用為輸入口1")
            Case Else
                GroupBox1.Text = "Flexible Sensor 1(T6)"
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
                ComboBox0.Items.Add("4 Multiplexed as Input1")
        End Select
    End Sub

    ''' <summary>
    ''' Reacts to a new sensor type. It rebuilds ComboBox1 with the matching curve list, sets the
    ''' unit, range text and track limits on edits 1, 3, 5, 6, 8 and 9 (the delay edits keep
    ''' theirs), and loads a default set. ReadValue sets this combo first, so this also runs during
    ''' a load, before the stored values are applied.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        Dim i As Integer
        i = ComboBox1.SelectedIndex
        ' With nothing selected the curve index counts as 0, so the clamp below starts from a
        ' valid index.
        If i = -1 Then i = 0
        Select Case ComboBox0.SelectedIndex
            ' Types 0 and 4 use the same temperature list, limits and defaults as type 1 but
            ' disable Panel0.
            Case 0, 4
                Panel0.Enabled = False
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                ' Keeps the previous curve index when the new list is long enough; index 12, for
                ' example, falls back to 0 if the new list has 12 items or fewer. The default
                ' assigned further down then sets the final selection.
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
                End If
                ' The range text shown to the user and the numeric track limits are set
                ' separately, so both must be edited together.
                EditConfig1.CRange = "(-50-300)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 300
                EditConfig1.CTrackMin = -50

                EditConfig3.CRange = "(-50-300)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 300
                EditConfig3.CTrackMin = -50

                EditConfig5.CRange = "(-50-300)°C"
                EditConfig5.CUnit = "°C"
                EditConfig5.CTrackMax = 300
                EditConfig5.CTrackMin = -50

                EditConfig6.CRange = "(-50-300)°C"
                EditConfig6.CUnit = "°C"
                EditConfig6.CTrackMax = 300
                EditConfig6.CTrackMin = -50

                EditConfig8.CRange = "(-50-300)°C"
                EditConfig8.CUnit = "°C"
                EditConfig8.CTrackMax = 300
                EditConfig8.CTrackMin = -50

                EditConfig9.CRange = "(-50-300)°C"
                EditConfig9.CUnit = "°C"
                EditConfig9.CTrackMax = 300
                EditConfig9.CTrackMin = -50

                ' The defaults at InitValue_Config_2000 1–16 follow the ConfigList layout slot for
                ' slot. The pressure block starts at 44 and the level block at 87, 43 entries
                ' apart.
                ComboBox1.SelectedIndex = InitValue_Config_2000(1)
                ComboBox2.SelectedIndex = InitValue_Config_2000(2)
                ' The numeric default converts to Boolean, and any nonzero value checks the box.
                CheckBox1.Checked = InitValue_Config_2000(3)
                EditConfig1.CValue = InitValue_Config_2000(4)
                EditConfig2.CValue = InitValue_Config_2000(5)
                CheckBox2.Checked = InitValue_Config_2000(6)
                EditConfig3.CValue = InitValue_Config_2000(7)
                EditConfig4.CValue = InitValue_Config_2000(8)
                CheckBox3.Checked = InitValue_Config_2000(9)
                EditConfig5.CValue = InitValue_Config_2000(10)
                EditConfig6.CValue = InitValue_Config_2000(11)
                EditConfig7.CValue = InitValue_Config_2000(12)
                CheckBox4.Checked = InitValue_Config_2000(13)
                EditConfig8.CValue = InitValue_Config_2000(14)
                EditConfig9.CValue = InitValue_Config_2000(15)
                EditConfig10.CValue = InitValue_Config_2000(16)
            Case 1
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
                End If
                EditConfig1.CRange = "(-50-300)°C"
                EditConfig1.CUnit = "°C"
                EditConfig1.CTrackMax = 300
                EditConfig1.CTrackMin = -50

                EditConfig3.CRange = "(-50-300)°C"
                EditConfig3.CUnit = "°C"
                EditConfig3.CTrackMax = 300
                EditConfig3.CTrackMin = -50

                EditConfig5.CRange = "(-50-300)°C"
                EditConfig5.CUnit = "°C"
                EditConfig5.CTrackMax = 300
                EditConfig5.CTrackMin = -50

                EditConfig6.CRange = "(-50-300)°C"
                EditConfig6.CUnit = "°C"
                EditConfig6.CTrackMax = 300
                EditConfig6.CTrackMin = -50

                EditConfig8.CRange = "(-50-300)°C"
                EditConfig8.CUnit = "°C"
                EditConfig8.CTrackMax = 300
                EditConfig8.CTrackMin = -50

                EditConfig9.CRange = "(-50-300)°C"
                EditConfig9.CUnit = "°C"
                EditConfig9.CTrackMax = 300
                EditConfig9.CTrackMin = -50

                ComboBox1.SelectedIndex = InitValue_Config_2000(1)
                ComboBox2.SelectedIndex = InitValue_Config_2000(2)
                CheckBox1.Checked = InitValue_Config_2000(3)
                EditConfig1.CValue = InitValue_Config_2000(4)
                EditConfig2.CValue = InitValue_Config_2000(5)
                CheckBox2.Checked = InitValue_Config_2000(6)
                EditConfig3.CValue = InitValue_Config_2000(7)
                EditConfig4.CValue = InitValue_Config_2000(8)
                CheckBox3.Checked = InitValue_Config_2000(9)
                EditConfig5.CValue = InitValue_Config_2000(10)
                EditConfig6.CValue = InitValue_Config_2000(11)
                EditConfig7.CValue = InitValue_Config_2000(12)
                CheckBox4.Checked = InitValue_Config_2000(13)
                EditConfig8.CValue = InitValue_Config_2000(14)
                EditConfig9.CValue = InitValue_Config_2000(15)
                EditConfig10.CValue = InitValue_Config_2000(16)
            ' Pressure uses limits of 0–1000 kPa and the defaults block starting at 44.
            Case 2
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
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

                ComboBox1.SelectedIndex = InitValue_Config_2000(44)
                ComboBox2.SelectedIndex = InitValue_Config_2000(45)
                CheckBox1.Checked = InitValue_Config_2000(46)
                EditConfig1.CValue = InitValue_Config_2000(47)
                EditConfig2.CValue = InitValue_Config_2000(48)
                CheckBox2.Checked = InitValue_Config_2000(49)
                EditConfig3.CValue = InitValue_Config_2000(50)
                EditConfig4.CValue = InitValue_Config_2000(51)
                CheckBox3.Checked = InitValue_Config_2000(52)
                EditConfig5.CValue = InitValue_Config_2000(53)
                EditConfig6.CValue = InitValue_Config_2000(54)
                EditConfig7.CValue = InitValue_Config_2000(55)
                CheckBox4.Checked = InitValue_Config_2000(56)
                EditConfig8.CValue = InitValue_Config_2000(57)
                EditConfig9.CValue = InitValue_Config_2000(58)
                EditConfig10.CValue = InitValue_Config_2000(59)
            ' Level uses limits of 0–300 % and the defaults block starting at 87.
            Case 3
                Panel0.Enabled = True
                AddComboItem(ComboBox1, Level_C, Level_TW, Level_E)
                If i >= ComboBox1.Items.Count Then
                    ComboBox1.SelectedIndex = 0
                Else
                    ComboBox1.SelectedIndex = i
                End If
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

                ComboBox1.SelectedIndex = InitValue_Config_2000(87)
                ComboBox2.SelectedIndex = InitValue_Config_2000(88)
                CheckBox1.Checked = InitValue_Config_2000(89)
                EditConfig1.CValue = InitValue_Config_2000(90)
                EditConfig2.CValue = InitValue_Config_2000(91)
                CheckBox2.Checked = InitValue_Config_2000(92)
                EditConfig3.CValue = InitValue_Config_2000(93)
                EditConfig4.CValue = InitValue_Config_2000(94)
                CheckBox3.Checked = InitValue_Config_2000(95)
                EditConfig5.CValue = InitValue_Config_2000(96)
                EditConfig6.CValue = InitValue_Config_2000(97)
                EditConfig7.CValue = InitValue_Config_2000(98)
                CheckBox4.Checked = InitValue_Config_2000(99)
                EditConfig8.CValue = InitValue_Config_2000(100)
                EditConfig9.CValue = InitValue_Config_2000(101)
                EditConfig10.CValue = InitValue_Config_2000(102)
        End Select

    End Sub

    ''' <summary>
    ''' Button1 opens the curve editor. It is enabled only for curve indexes from 1 up to the last
    ''' one each type supports: 11 for temperature, 13 for pressure and 5 for level. For types 0 and
    ''' 4 no case matches, and the button keeps its previous state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox0.SelectedIndex
            Case 1 '温度
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 11 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 2 '油压
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 13 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
            Case 3 '液位
                If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 5 Then
                    Button1.Enabled = False
                Else
                    Button1.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each enable box gates the panel that holds its own value edits.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked

    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel3.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Passes the current sensor and curve to Frm_curve through the shared CurveDefine, then shows
    ''' the editor modally.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        CurveDefine.Curve_Pro = True '对于可编程传感器是真
        ' Bases 17 and 25 are the same X and Y slots that WriteValue fills from the tables, so the
        ' editor and WriteValue address the same points.
        CurveDefine.Curve_Pro_BaseX = 17 '可编程传感器起始点序号
        CurveDefine.Curve_Pro_BaseY = 25 '可编程传感器起始点序号
        Select Case ComboBox0.SelectedIndex
            Case 2 '油压
                CurveDefine.Curve_Type = _Curve_Type.油压
                ' Indexes 1 and 2 are the user-defined curves and set Curve_User. Every other
                ' index opens as a built-in resistance curve, except pressure 12 and 13, which use
                ' the 4–20 mA and 0–5 V definitions.
                If ComboBox1.SelectedIndex = 1 Then '自定义电阻曲线
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then '电流电压曲线
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电流电压曲线
                ElseIf ComboBox1.SelectedIndex = 12 Then  '自定义4-20mA
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 13 Then  '自定义0-5V
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case 3 '液位
                CurveDefine.Curve_Type = _Curve_Type.液位
                If ComboBox1.SelectedIndex = 1 Then '自定义电阻曲线
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then '电流电压曲线
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电流电压曲线
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case Else '温度
                CurveDefine.Curve_Type = _Curve_Type.温度
                If ComboBox1.SelectedIndex = 1 Then '自定义电阻曲线
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then '电流电压曲线
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电流电压曲线
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
        End Select
        Using CurveFrm As New Frm_curve
            CurveFrm.ShowDialog()
            ' The editor may change the curve choice. If the index changes, writing it back fires
            ' ComboBox1_SelectedIndexChanged, which refreshes Button1.
            ComboBox1.SelectedIndex = CurveDefine.Curve_Index
            ' Using disposes the dialog after this explicit Close.
            CurveFrm.Close()
        End Using
    End Sub


    ''' <summary>
    ''' Handles ComboBox4, the custom sensor name, despite the handler's name. Edits are ignored
    ''' while the form is disabled; otherwise ChkTxtMaxByte limits the text to 20.
    ''' </summary>
    Private Sub ComboBox31_TextChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox4.TextChanged
        If Me.Enabled = False Then Exit Sub
        ChkTxtMaxByte(CType(sender, ComboBox), 20)
    End Sub
End Class
