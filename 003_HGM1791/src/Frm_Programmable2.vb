' Edits the settings of one programmable sensor channel held in the shared
' BigConfig_2000.ConfigList. Slots 43 to 59 hold the sensor selection, alarm switches and values,
' and slots 60 to 75 hold an eight-point curve. ReadValue copies the stored slots into the
' controls and WriteValue copies them back; these run on load, on close and whenever the form is
' re-enabled, with ReadValueFlag choosing the direction. Choosing a sensor type in ComboBox0
' rebuilds the curve list, retargets units and track ranges, and loads defaults from
' InitValue_Config_2000, which ReadValue then overwrites with stored values. Button1 hands the
' chosen curve to Frm_curve through the shared CurveDefine object and takes back the index picked
' there.
Option Explicit On

Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports HGM1791.Common_7200N
Imports HGM1791.Mod_SersorPoint
Public Class Frm_Programmable2

    ''' <summary>
    ''' Runs each time Enabled changes, but only the switch to enabled does anything. With
    ''' ReadValueFlag False the controls are saved into the config list; otherwise the config list
    ''' is reloaded into the controls. The flag must therefore be set before this form is
    ''' re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(sender As Object, e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If Not ReadValueFlag Then
                WriteValue()
            Else
                ReadValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the controls into the shared config list on close. WriteValue catches its own
    ''' exceptions, so a failure only shows a message box and the close still completes.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The three lists are filled before Linguister, which adds one more entry to ComboBox0.
        ' ReadValue comes last, so every stored index already has an item to select.
        AddComboItem(ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)
        AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
        AddComboItem(ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)

        Call Linguister()
        Call ReadValue()
    End Sub

    ''' <summary>
    ''' Loads the stored slots into the controls and shows one message if anything fails.
    ''' </summary>
    Private Sub ReadValue()
        Dim Error_Info As Boolean = False
        Dim ErrStr As String = ""

        Try
            ' Each combo assignment has its own Try, so an out-of-range stored index, which makes
            ' SelectedIndex throw, only skips that control. Error_Info and ErrStr keep just the
            ' last error, which is rethrown at the end.
            Try
                ' ComboBox0 is set first on purpose. A change here fires
                ' ComboBox0_SelectedIndexChanged, which refills ComboBox1 and loads defaults into
                ' the other controls; the lines below then overwrite those defaults with the
                ' stored values. If the stored value equals the current index, no event fires and
                ' no defaults load.
                Me.ComboBox0.SelectedIndex = BigConfig_2000.ConfigList(43).IndataValue
            Catch ex As Exception
                Error_Info = True
                ErrStr = ex.ToString
            End Try
            Try
                Me.ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(44).IndataValue
            Catch ex As Exception
                Error_Info = True
                ErrStr = ex.ToString
            End Try

            Try
                Me.ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(45).IndataValue
            Catch ex As Exception
                Error_Info = True
                ErrStr = ex.ToString
            End Try

            ' A slot holding 1 means on; any other value, such as 0 or 2, reads as unchecked.
            ' These lines have no inner Try, so a failure here jumps straight to the outer handler
            ' and leaves the later controls unset.
            Me.CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(46).IndataValue = 1, True, False)
            Me.CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(49).IndataValue = 1, True, False)
            Me.CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(52).IndataValue = 1, True, False)
            Me.CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(56).IndataValue = 1, True, False)

            ' Ten numeric values sit around the flag slots: 47-48, 50-51, 53-55 and 57-59. The
            ' gaps 49, 52 and 56 are the flags above. Values pass through Cint16 here and through
            ' Cuint16 on the way back in WriteValue.
            Me.EditConfig1.CValue = Cint16(BigConfig_2000.ConfigList(47).IndataValue)
            Me.EditConfig2.CValue = Cint16(BigConfig_2000.ConfigList(48).IndataValue)
            Me.EditConfig3.CValue = Cint16(BigConfig_2000.ConfigList(50).IndataValue)
            Me.EditConfig4.CValue = Cint16(BigConfig_2000.ConfigList(51).IndataValue)
            Me.EditConfig5.CValue = Cint16(BigConfig_2000.ConfigList(53).IndataValue)
            Me.EditConfig6.CValue = Cint16(BigConfig_2000.ConfigList(54).IndataValue)
            Me.EditConfig7.CValue = Cint16(BigConfig_2000.ConfigList(55).IndataValue)
            Me.EditConfig8.CValue = Cint16(BigConfig_2000.ConfigList(57).IndataValue)
            Me.EditConfig9.CValue = Cint16(BigConfig_2000.ConfigList(58).IndataValue)
            Me.EditConfig10.CValue = Cint16(BigConfig_2000.ConfigList(59).IndataValue)

            ' The custom sensor name is kept in Config_string, not in the numeric slot list.
            Me.ComboBox4.Text = Config_string.传感器2字符串

            ' The panels are set directly rather than left to the CheckedChanged handlers, which
            ' fire only when Checked actually changes. A box already in its stored state would
            ' otherwise leave its panel out of step.
            Me.Panel1.Enabled = Me.CheckBox1.Checked
            Me.Panel2.Enabled = Me.CheckBox2.Checked
            Me.Panel3.Enabled = Me.CheckBox3.Checked
            Me.Panel4.Enabled = Me.CheckBox4.Checked

            ' Rethrowing sends a combo failure to the same message as any other failure, so the
            ' user sees one prompt however many controls failed.
            If Error_Info Then
                Throw New Exception(ErrStr)
            End If
        Catch ex As Exception
            MsgBox(Text & " - " & "ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the controls back into the config list and, for preset curves, loads the matching
    ''' eight-point table into slots 60 to 75. A failing step shows a message and skips every later
    ''' step, so earlier slots stay written while later ones keep their old values.
    ''' </summary>
    Private Sub WriteValue()
        Try
            ' An unselected combo reports -1; the guard keeps the slot's previous value instead of
            ' storing -1.
            If Me.ComboBox0.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(43).IndataValue = Me.ComboBox0.SelectedIndex
            If Me.ComboBox1.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(44).IndataValue = Me.ComboBox1.SelectedIndex
            If Me.ComboBox2.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(45).IndataValue = Me.ComboBox2.SelectedIndex
            ' Checkboxes are stored as 1 or 0, the form ReadValue tests against 1.
            BigConfig_2000.ConfigList(46).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            BigConfig_2000.ConfigList(49).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
            BigConfig_2000.ConfigList(52).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)
            BigConfig_2000.ConfigList(56).IndataValue = IIf(Me.CheckBox4.Checked, 1, 0)

            BigConfig_2000.ConfigList(47).IndataValue = Cuint16(Me.EditConfig1.CValue)
            BigConfig_2000.ConfigList(48).IndataValue = Cuint16(Me.EditConfig2.CValue)
            BigConfig_2000.ConfigList(50).IndataValue = Cuint16(Me.EditConfig3.CValue)
            BigConfig_2000.ConfigList(51).IndataValue = Cuint16(Me.EditConfig4.CValue)
            BigConfig_2000.ConfigList(53).IndataValue = Cuint16(Me.EditConfig5.CValue)
            BigConfig_2000.ConfigList(54).IndataValue = Cuint16(Me.EditConfig6.CValue)
            BigConfig_2000.ConfigList(55).IndataValue = Cuint16(Me.EditConfig7.CValue)
            BigConfig_2000.ConfigList(57).IndataValue = Cuint16(Me.EditConfig8.CValue)
            BigConfig_2000.ConfigList(58).IndataValue = Cuint16(Me.EditConfig9.CValue)
            BigConfig_2000.ConfigList(59).IndataValue = Cuint16(Me.EditConfig10.CValue)

            Config_string.传感器2字符串 = Me.ComboBox4.Text

            ' Each curve table is a two-dimensional string array. Row 0 feeds slots 60 to 67 and
            ' row 1 feeds slots 68 to 75, and the second index is the ComboBox1 curve choice.
            Dim a As String(,)

            Select Case Me.ComboBox0.SelectedIndex
                Case 2 '油压传感器
                    Dim i, sel As Integer
                    a = Edit_OilIn_Curve

                    sel = Me.ComboBox1.SelectedIndex

                    ' Only preset curves 3 to 13 are copied. Indices 1 and 2 open as user curves
                    ' in Button1_Click, so their slots are left as the curve form wrote them. The
                    ' same upper bound of 13 disables Button1 for this type.
                    If sel >= 3 And sel <= 13 Then

                        For i = 0 To 7
                            ' Each table string packs eight fixed-width fields of five characters,
                            ' and Mid reads field i from character i*5+1. For example, i = 2 reads
                            ' characters 11 to 15 into slot 62 from row 0, and into slot 70 from
                            ' row 1. Val turns a field with no leading number into 0.
                            BigConfig_2000.ConfigList(60 + i).IndataValue = Val(Mid(a(0, Me.ComboBox1.SelectedIndex), i * 5 + 1, 5))
                            BigConfig_2000.ConfigList(68 + i).IndataValue = Val(Mid(a(1, Me.ComboBox1.SelectedIndex), i * 5 + 1, 5))
                        Next

                    End If
                Case 3 '油量传感器
                    Dim i As Integer
                    a = Edit_FuelIn_Curve

                    Select Case Me.ComboBox1.SelectedIndex
                        ' For this type only curve indices 3 to 5 copy table entries, which
                        ' matches the bound of 5 that enables Button1 for it.
                        Case 3, 4, 5
                            For i = 0 To 7
                                BigConfig_2000.ConfigList(60 + i).IndataValue = Val(Mid(a(0, Me.ComboBox1.SelectedIndex), i * 5 + 1, 5))
                                BigConfig_2000.ConfigList(68 + i).IndataValue = Val(Mid(a(1, Me.ComboBox1.SelectedIndex), i * 5 + 1, 5))
                            Next
                        Case Else 'do nothing
                    End Select
                ' This branch is also taken for sensor types 0 and 4 and for no selection. Those
                ' cases therefore write the temperature table too when the curve index is 3 to 11.
                Case Else '温度传感器
                    Dim i, sel As Integer
                    a = Edit_TemIn_Curve
                    sel = Me.ComboBox1.SelectedIndex

                    If (sel >= 3 And sel <= 11) Then
                        For i = 0 To 7
                            BigConfig_2000.ConfigList(60 + i).IndataValue = Val(Mid(a(0, Me.ComboBox1.SelectedIndex), i * 5 + 1, 5))
                            BigConfig_2000.ConfigList(68 + i).IndataValue = Val(Mid(a(1, Me.ComboBox1.SelectedIndex), i * 5 + 1, 5))
                        Next
                    End If
            End Select
        Catch ex As Exception
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Sets captions for Language 0, 2 or any other value. Each call appends one more item to
    ''' ComboBox0 instead of replacing one, so it should run once, after the base items are added;
    ''' Load does this.
    ''' </summary>
    Public Sub Linguister()
        Select Case Language
            Case 0 'Chinese
                Me.GroupBox1.Text = "可编程2传感器(T7)"
                Me.Label_1.Text = "传感器选择"
                Me.Label_2.Text = "自定义传感器名称"
                Me.Label_3.Text = "曲线类型"
                Me.Label_4.Text = "开路动作"

                Me.CheckBox1.Text = "过高停机"
                Me.CheckBox2.Text = "过低停机"
                Me.CheckBox3.Text = "过高警告"
                Me.CheckBox4.Text = "过低警告"

                Me.EditConfig1.CName = "设置值"
                Me.EditConfig2.CName = "延时值"
                Me.EditConfig3.CName = "设置值"
                Me.EditConfig4.CName = "延时值"
                Me.EditConfig5.CName = "设置值"
                Me.EditConfig6.CName = "返回值"
                Me.EditConfig7.CName = "延时值"
                Me.EditConfig8.CName = "设置值"
                Me.EditConfig9.CName = "返回值"
                Me.EditConfig10.CName = "延时值"

                Me.ComboBox0.Items.Add("4 复用为输入口2")

            Case 2 'TW
                Me.GroupBox1.Text = "可編程2傳感器(T7)"
                Me.Label_1.Text = "傳感器選擇"
                Me.Label_2.Text = "自定義傳感器名稱"
                Me.Label_3.Text = "曲綫類型"
                Me.Label_4.Text = "開路動作"

                Me.CheckBox1.Text = "過高停機"
                Me.CheckBox2.Text = "過低停機"
                Me.CheckBox3.Text = "過高警告"
                Me.CheckBox4.Text = "過低警告"

                Me.EditConfig1.CName = "設置值"
                Me.EditConfig2.CName = "延時值"
                Me.EditConfig3.CName = "設置值"
                Me.EditConfig4.CName = "延時值"
                Me.EditConfig5.CName = "設置值"
                Me.EditConfig6.CName = "返回值"
                Me.EditConfig7.CName = "延時值"
                Me.EditConfig8.CName = "設置值"
                Me.EditConfig9.CName = "返回值"
                Me.EditConfig10.CName = "延時值"

                Me.ComboBox0.Items.Add("4 複用為輸入口2")

            Case Else 'English
                Me.GroupBox1.Text = "Flexible Sensor 2(T7)"
                Me.Label_1.Text = "Sensor Type"
                Me.Label_2.Text = "Sensor Name"
                Me.Label_3.Text = "Curve Type"
                Me.Label_4.Text = "Open ACT"

                Me.CheckBox1.Text = "Over Shutdown"
                Me.CheckBox2.Text = "Under Shutdown"
                Me.CheckBox3.Text = "Over Warn"
                Me.CheckBox4.Text = "Under Warn"

                Me.EditConfig1.CName = "SetVal"
                Me.EditConfig2.CName = "Delay"
                Me.EditConfig3.CName = "SetVal"
                Me.EditConfig4.CName = "Delay"
                Me.EditConfig5.CName = "SetVal"
                Me.EditConfig6.CName = "Return"
                Me.EditConfig7.CName = "Delay"
                Me.EditConfig8.CName = "SetVal"
                Me.EditConfig9.CName = "Return"
                Me.EditConfig10.CName = "Delay"

                Me.ComboBox0.Items.Add("4 Multiplexed as Input2")

        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the curve list for the chosen sensor type and retargets the range text, unit and
    ''' track limits of the six set and return fields (EditConfig1, 3, 5, 6, 8 and 9). It then loads
    ''' the type's defaults into every control. The delay fields 2, 4, 7 and 10 get new values but
    ''' keep their unit settings in every case.
    ''' </summary>
    Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
        ' The current curve index is kept before the list is rebuilt; -1 (nothing chosen) is
        ' treated as 0.
        Dim index As Integer = Me.ComboBox1.SelectedIndex
        If index = -1 Then index = 0

        Select Case Me.ComboBox0.SelectedIndex
            ' Types 0 and 4 use the temperature list and ranges, but they disable Panel0.
            Case 0, 4 'not used
                Me.Panel0.Enabled = False
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)

                ' The rebuilt list may be shorter, and an index past its end would make
                ' SelectedIndex throw, so the index falls back to 0.
                If index >= Me.ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = index
                End If

                Me.EditConfig1.CRange = "(-50-300)°C"
                Me.EditConfig1.CUnit = "°C"
                Me.EditConfig1.CTrackMax = 300
                Me.EditConfig1.CTrackMin = -50

                Me.EditConfig3.CRange = "(-50-300)°C"
                Me.EditConfig3.CUnit = "°C"
                Me.EditConfig3.CTrackMax = 300
                Me.EditConfig3.CTrackMin = -50

                Me.EditConfig5.CRange = "(-50-300)°C"
                Me.EditConfig5.CUnit = "°C"
                Me.EditConfig5.CTrackMax = 300
                Me.EditConfig5.CTrackMin = -50

                Me.EditConfig6.CRange = "(-50-300)°C"
                Me.EditConfig6.CUnit = "°C"
                Me.EditConfig6.CTrackMax = 300
                Me.EditConfig6.CTrackMin = -50

                Me.EditConfig8.CRange = "(-50-300)°C"
                Me.EditConfig8.CUnit = "°C"
                Me.EditConfig8.CTrackMax = 300
                Me.EditConfig8.CTrackMin = -50

                Me.EditConfig9.CRange = "(-50-300)°C"
                Me.EditConfig9.CUnit = "°C"
                Me.EditConfig9.CTrackMax = 300
                Me.EditConfig9.CTrackMin = -50

                ' Each type reads its own block of 16 defaults from InitValue_Config_2000, using
                ' indices 1 to 16 for types 0, 1 and 4. These replace the index restored above,
                ' and ReadValue later replaces them with stored values when it runs after
                ' ComboBox0 is set.
                Me.ComboBox1.SelectedIndex = InitValue_Config_2000(1)
                Me.ComboBox2.SelectedIndex = InitValue_Config_2000(2)

                Me.CheckBox1.Checked = IIf(InitValue_Config_2000(3) = 0, False, True)
                Me.EditConfig1.CValue = InitValue_Config_2000(4)
                Me.EditConfig2.CValue = InitValue_Config_2000(5)

                Me.CheckBox2.Checked = IIf(InitValue_Config_2000(6) = 0, False, True)
                Me.EditConfig3.CValue = InitValue_Config_2000(7)
                Me.EditConfig4.CValue = InitValue_Config_2000(8)

                Me.CheckBox3.Checked = IIf(InitValue_Config_2000(9) = 0, False, True)
                Me.EditConfig5.CValue = InitValue_Config_2000(10)
                Me.EditConfig6.CValue = InitValue_Config_2000(11)

                Me.EditConfig7.CValue = InitValue_Config_2000(12)

                Me.CheckBox4.Checked = IIf(InitValue_Config_2000(13) = 0, False, True)
                Me.EditConfig8.CValue = InitValue_Config_2000(14)
                Me.EditConfig9.CValue = InitValue_Config_2000(15)
                Me.EditConfig10.CValue = InitValue_Config_2000(16)
            Case 1 'temperature
                Me.Panel0.Enabled = True
                AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
                If index >= Me.ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = index
                End If

                Me.EditConfig1.CRange = "(-50-300)°C"
                Me.EditConfig1.CUnit = "°C"
                Me.EditConfig1.CTrackMax = 300
                Me.EditConfig1.CTrackMin = -50

                Me.EditConfig3.CRange = "(-50-300)°C"
                Me.EditConfig3.CUnit = "°C"
                Me.EditConfig3.CTrackMax = 300
                Me.EditConfig3.CTrackMin = -50

                Me.EditConfig5.CRange = "(-50-300)°C"
                Me.EditConfig5.CUnit = "°C"
                Me.EditConfig5.CTrackMax = 300
                Me.EditConfig5.CTrackMin = -50

                Me.EditConfig6.CRange = "(-50-300)°C"
                Me.EditConfig6.CUnit = "°C"
                Me.EditConfig6.CTrackMax = 300
                Me.EditConfig6.CTrackMin = -50

                Me.EditConfig8.CRange = "(-50-300)°C"
                Me.EditConfig8.CUnit = "°C"
                Me.EditConfig8.CTrackMax = 300
                Me.EditConfig8.CTrackMin = -50

                Me.EditConfig9.CRange = "(-50-300)°C"
                Me.EditConfig9.CUnit = "°C"
                Me.EditConfig9.CTrackMax = 300
                Me.EditConfig9.CTrackMin = -50

                Me.ComboBox1.SelectedIndex = InitValue_Config_2000(1)
                Me.ComboBox2.SelectedIndex = InitValue_Config_2000(2)

                Me.CheckBox1.Checked = IIf(InitValue_Config_2000(3) = 0, False, True)
                Me.EditConfig1.CValue = InitValue_Config_2000(4)
                Me.EditConfig2.CValue = InitValue_Config_2000(5)

                Me.CheckBox2.Checked = IIf(InitValue_Config_2000(6) = 0, False, True)
                Me.EditConfig3.CValue = InitValue_Config_2000(7)
                Me.EditConfig4.CValue = InitValue_Config_2000(8)

                Me.CheckBox3.Checked = IIf(InitValue_Config_2000(9) = 0, False, True)
                Me.EditConfig5.CValue = InitValue_Config_2000(10)
                Me.EditConfig6.CValue = InitValue_Config_2000(11)

                Me.EditConfig7.CValue = InitValue_Config_2000(12)

                Me.CheckBox4.Checked = IIf(InitValue_Config_2000(13) = 0, False, True)
                Me.EditConfig8.CValue = InitValue_Config_2000(14)
                Me.EditConfig9.CValue = InitValue_Config_2000(15)
                Me.EditConfig10.CValue = InitValue_Config_2000(16)
            Case 2 'oil press
                Me.Panel0.Enabled = True
                AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
                If index >= Me.ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = index
                End If
                Me.EditConfig1.CRange = "(0-1000)kPa"
                Me.EditConfig1.CUnit = "kPa"
                Me.EditConfig1.CTrackMax = 1000
                Me.EditConfig1.CTrackMin = 0

                Me.EditConfig3.CRange = "(0-1000)kPa"
                Me.EditConfig3.CUnit = "kPa"
                Me.EditConfig3.CTrackMax = 1000
                Me.EditConfig3.CTrackMin = 0

                Me.EditConfig5.CRange = "(0-1000)kPa"
                Me.EditConfig5.CUnit = "kPa"
                Me.EditConfig5.CTrackMax = 1000
                Me.EditConfig5.CTrackMin = 0

                Me.EditConfig6.CRange = "(0-1000)kPa"
                Me.EditConfig6.CUnit = "kPa"
                Me.EditConfig6.CTrackMax = 1000
                Me.EditConfig6.CTrackMin = 0

                Me.EditConfig8.CRange = "(0-1000)kPa"
                Me.EditConfig8.CUnit = "kPa"
                Me.EditConfig8.CTrackMax = 1000
                Me.EditConfig8.CTrackMin = 0

                Me.EditConfig9.CRange = "(0-1000)kPa"
                Me.EditConfig9.CUnit = "kPa"
                Me.EditConfig9.CTrackMax = 1000
                Me.EditConfig9.CTrackMin = 0

                ' Pressure defaults start one block of 43 later, so indices run from 0 + 43 + 1 =
                ' 44 to 59.
                Me.ComboBox1.SelectedIndex = InitValue_Config_2000(0 + 43 + 1)
                Me.ComboBox2.SelectedIndex = InitValue_Config_2000(0 + 43 + 2)

                Me.CheckBox1.Checked = IIf(InitValue_Config_2000(0 + 43 + 3) = 0, False, True)
                Me.EditConfig1.CValue = InitValue_Config_2000(0 + 43 + 4)
                Me.EditConfig2.CValue = InitValue_Config_2000(0 + 43 + 5)
                Me.CheckBox2.Checked = IIf(InitValue_Config_2000(0 + 43 + 6) = 0, False, True)
                Me.EditConfig3.CValue = InitValue_Config_2000(0 + 43 + 7)
                Me.EditConfig4.CValue = InitValue_Config_2000(0 + 43 + 8)

                Me.CheckBox3.Checked = IIf(InitValue_Config_2000(0 + 43 + 9) = 0, False, True)
                Me.EditConfig5.CValue = InitValue_Config_2000(0 + 43 + 10)
                Me.EditConfig6.CValue = InitValue_Config_2000(0 + 43 + 11)
                Me.EditConfig7.CValue = InitValue_Config_2000(0 + 43 + 12)
                Me.CheckBox4.Checked = IIf(InitValue_Config_2000(0 + 43 + 13) = 0, False, True)

                Me.EditConfig8.CValue = InitValue_Config_2000(0 + 43 + 14)
                Me.EditConfig9.CValue = InitValue_Config_2000(0 + 43 + 15)
                Me.EditConfig10.CValue = InitValue_Config_2000(0 + 43 + 16)
            Case 3 'level
                Me.Panel0.Enabled = True
                AddComboItem(ComboBox1, Level_C, Level_TW, Level_E)

                If index >= Me.ComboBox1.Items.Count Then
                    Me.ComboBox1.SelectedIndex = 0
                Else
                    Me.ComboBox1.SelectedIndex = index
                End If

                Me.EditConfig1.CRange = "(0-300)%"
                Me.EditConfig1.CUnit = "%"
                Me.EditConfig1.CTrackMax = 300
                Me.EditConfig1.CTrackMin = 0

                Me.EditConfig3.CRange = "(0-300)%"
                Me.EditConfig3.CUnit = "%"
                Me.EditConfig3.CTrackMax = 300
                Me.EditConfig3.CTrackMin = 0

                Me.EditConfig5.CRange = "(0-300)%"
                Me.EditConfig5.CUnit = "%"
                Me.EditConfig5.CTrackMax = 300
                Me.EditConfig5.CTrackMin = 0

                Me.EditConfig6.CRange = "(0-300)%"
                Me.EditConfig6.CUnit = "%"
                Me.EditConfig6.CTrackMax = 300
                Me.EditConfig6.CTrackMin = 0

                Me.EditConfig8.CRange = "(0-300)%"
                Me.EditConfig8.CUnit = "%"
                Me.EditConfig8.CTrackMax = 300
                Me.EditConfig8.CTrackMin = 0

                Me.EditConfig9.CRange = "(0-300)%"
                Me.EditConfig9.CUnit = "%"
                Me.EditConfig9.CTrackMax = 300
                Me.EditConfig9.CTrackMin = 0

                ' Level defaults sit two blocks on, so indices run from 0 + 43 * 2 + 1 = 87 to
                ' 102.
                Me.ComboBox1.SelectedIndex = InitValue_Config_2000(0 + 43 * 2 + 1)
                Me.ComboBox2.SelectedIndex = InitValue_Config_2000(0 + 43 * 2 + 2)

                Me.CheckBox1.Checked = IIf(InitValue_Config_2000(0 + 43 * 2 + 3) = 0, False, True)
                Me.EditConfig1.CValue = InitValue_Config_2000(0 + 43 * 2 + 4)
                Me.EditConfig2.CValue = InitValue_Config_2000(0 + 43 * 2 + 5)
                Me.CheckBox2.Checked = IIf(InitValue_Config_2000(0 + 43 * 2 + 6) = 0, False, True)
                Me.EditConfig3.CValue = InitValue_Config_2000(0 + 43 * 2 + 7)
                Me.EditConfig4.CValue = InitValue_Config_2000(0 + 43 * 2 + 8)

                Me.CheckBox3.Checked = IIf(InitValue_Config_2000(0 + 43 * 2 + 9) = 0, False, True)
                Me.EditConfig5.CValue = InitValue_Config_2000(0 + 43 * 2 + 10)
                Me.EditConfig6.CValue = InitValue_Config_2000(0 + 43 * 2 + 11)
                Me.EditConfig7.CValue = InitValue_Config_2000(0 + 43 * 2 + 12)
                Me.CheckBox4.Checked = IIf(InitValue_Config_2000(0 + 43 * 2 + 13) = 0, False, True)

                Me.EditConfig8.CValue = InitValue_Config_2000(0 + 43 * 2 + 14)
                Me.EditConfig9.CValue = InitValue_Config_2000(0 + 43 * 2 + 15)
                Me.EditConfig10.CValue = InitValue_Config_2000(0 + 43 * 2 + 16)
            ' Any other index, including -1, changes nothing, so the controls keep their previous
            ' ranges and values.
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Enables the curve button for curve indices from 1 up to a per-type bound: 11 for
    ''' temperature, 13 for pressure and 5 for level. Index 0 is excluded. For example, pressure
    ''' with index 13 enables it and index 14 disables it. Types 0 and 4 match no case, so the
    ''' button keeps whatever state it had.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case Me.ComboBox0.SelectedIndex
            Case 1
                If ((Me.ComboBox1.SelectedIndex = 0) Or (Me.ComboBox1.SelectedIndex > 11)) Then
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
            Case 2
                If ((Me.ComboBox1.SelectedIndex = 0) Or (Me.ComboBox1.SelectedIndex > 13)) Then
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
            Case 3
                If ((Me.ComboBox1.SelectedIndex = 0) Or (Me.ComboBox1.SelectedIndex > 5)) Then
                    Me.Button1.Enabled = False
                Else
                    Me.Button1.Enabled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Each alarm checkbox gates the panel holding its values, so those values can be edited only
    ''' while that alarm is on.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Me.Panel1.Enabled = Me.CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel2.Enabled = Me.CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.Panel3.Enabled = Me.CheckBox3.Checked
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Me.Panel4.Enabled = Me.CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Passes the current choice to Frm_curve through the shared CurveDefine object. BaseX 60 and
    ''' BaseY 68 are the first slots of the two curve rows, the same slots WriteValue fills.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = Me.GroupBox1.Text
        CurveDefine.Curve_Index = Me.ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = Me.ComboBox1.Text
        CurveDefine.Curve_Pro = True
        CurveDefine.Curve_Pro_BaseX = 60
        CurveDefine.Curve_Pro_BaseY = 68
        Select Case ComboBox0.SelectedIndex
            ' Indices 1 and 2 are flagged as user curves. Indices 12 and 13 pick the fixed 4_20mA
            ' and 0_5V definitions, and every other index opens as a non-user resistance curve.
            Case 2 '油压传感器
                CurveDefine.Curve_Type = _Curve_Type.油压
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电流电压曲线
                ElseIf ComboBox1.SelectedIndex = 12 Then
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
                ElseIf ComboBox1.SelectedIndex = 13 Then
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            Case 3 '油量传感器
                ' For level, only indices 1 and 2 are user curves; the rest open as non-user
                ' resistance curves.
                CurveDefine.Curve_Type = _Curve_Type.液位
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电流电压曲线
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
            ' Types 0, 1 and 4, and no selection, all open as temperature curves.
            Case Else '温度传感器
                CurveDefine.Curve_Type = _Curve_Type.温度
                If ComboBox1.SelectedIndex = 1 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    CurveDefine.Curve_User = True
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电流电压曲线
                Else
                    CurveDefine.Curve_User = False
                    CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
                End If
        End Select

        ' ShowDialog blocks until the curve form closes, so Curve_Index is read only after the
        ' user is done. Setting ComboBox1 from it fires ComboBox1_SelectedIndexChanged, which
        ' refreshes Button1.
        Dim frmcurve As Frm_curve = New Frm_curve
        frmcurve.ShowDialog()
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        frmcurve.Close()
    End Sub

    ''' <summary>
    ''' Returns early while the form is disabled, so text assigned then is not passed to
    ''' ChkTxtMaxByte. Otherwise the name box is checked against a limit of 20.
    ''' </summary>
    Private Sub ComboBox31_TextChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox4.TextChanged
        If Me.Enabled = False Then Exit Sub
        Dim rc As ComboBox = CType(sender, ComboBox)
        ChkTxtMaxByte(rc, 20)
    End Sub
End Class
