' Binds one configurable sensor's settings between the form's controls and the shared
' BigConfig_2000.ConfigList, using slots 86 to 102 for the fields and 103 to 118 for curve points.
' On Load the lists and captions are filled and ReadValue copies the slots into the controls.
' WriteValue copies them back when the form closes, or when it is re-enabled with ReadValueFlag
' clear. Choosing a sensor type in ComboBox0 swaps the curve list and input ranges and loads one
' of three default blocks from InitValue_Config_2000. Button1 passes the current choice to a modal
' curve dialog through the shared CurveDefine fields.
Imports NorleNix.SharedFun


Public Class Frm_Programmable3
   ''' <summary>
   ''' Acts only when the form becomes enabled again. The shared ReadValueFlag then decides the
   ''' direction: reload the controls from ConfigList, or push the controls into it.
   ''' </summary>
   Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
      If Me.Enabled Then
         If (ReadValueFlag) Then
            Call ReadValue()
         Else
            Call WriteValue()
         End If

      End If
   End Sub

   ''' <summary>
   ''' Saves the edits into ConfigList on close, so they are not lost when the form goes away.
   ''' </summary>
   Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
      Call WriteValue()
   End Sub

   ''' <summary>
   ''' Linguister must run before ReadValue. It appends an extra item to ComboBox0, and a stored
   ''' sensor type that points at that item could not be selected until it exists.
   ''' </summary>
   Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      AddComboItem(ComboBox0, Sensor_Type_C, Sensor_Type_TW, Sensor_Type_E)
      AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
      AddComboItem(ComboBox2, Sensor_Action_C, Sensor_Action_TW, Sensor_Action_E)

      Linguister()
      Call ReadValue()

   End Sub
   ''' <summary>
   ''' Loads the controls from ConfigList. ComboBox0 is set first because its SelectedIndexChanged
   ''' handler refills ComboBox1 and writes defaults into every other control. The later assignments
   ''' then overwrite those defaults with the stored values.
   ''' </summary>
   Private Sub ReadValue()
      Dim ErrFlag As Boolean = False
      Dim Errmsg As String = ""
      ' Each combo assignment has its own Try, so an out-of-range stored index for one list does
      ' not stop the others from loading. Only the text of the last failure is kept in Errmsg.
      Try
         Try
            ComboBox0.SelectedIndex = BigConfig_2000.ConfigList(3 + 83).IndataValue
         Catch ex As Exception
            ErrFlag = True
            Errmsg = ex.ToString
         End Try
         Try
            ComboBox1.SelectedIndex = BigConfig_2000.ConfigList(3 + 84).IndataValue
         Catch ex As Exception
            ErrFlag = True
            Errmsg = ex.ToString
         End Try
         Try
            ComboBox2.SelectedIndex = BigConfig_2000.ConfigList(3 + 85).IndataValue
         Catch ex As Exception
            ErrFlag = True
            Errmsg = ex.ToString
         End Try

         ' An exception from here on is not caught per line. It goes straight to the outer handler
         ' and leaves the remaining controls unchanged.
         CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(3 + 86).IndataValue = 1, True, False)
         CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(3 + 89).IndataValue = 1, True, False)
         CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(3 + 92).IndataValue = 1, True, False)
         CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(3 + 96).IndataValue = 1, True, False)
         ' Slot layout from 3+84 up is curve, open action, then per alarm a checkbox followed by
         ' its values: 89 box, 90 to 91 values, 92 box, 93 to 94, 95 box, 96 to 98, 99 box, 100 to
         ' 102.
         EditConfig1.CValue = Cint16(BigConfig_2000.ConfigList(3 + 87).IndataValue)
         EditConfig2.CValue = Cint16(BigConfig_2000.ConfigList(3 + 88).IndataValue)
         EditConfig3.CValue = Cint16(BigConfig_2000.ConfigList(3 + 90).IndataValue)
         EditConfig4.CValue = Cint16(BigConfig_2000.ConfigList(3 + 91).IndataValue)
         EditConfig5.CValue = Cint16(BigConfig_2000.ConfigList(3 + 93).IndataValue)
         EditConfig6.CValue = Cint16(BigConfig_2000.ConfigList(3 + 94).IndataValue)
         EditConfig7.CValue = Cint16(BigConfig_2000.ConfigList(3 + 95).IndataValue)
         EditConfig8.CValue = Cint16(BigConfig_2000.ConfigList(3 + 97).IndataValue)
         EditConfig9.CValue = Cint16(BigConfig_2000.ConfigList(3 + 98).IndataValue)
         EditConfig10.CValue = Cint16(BigConfig_2000.ConfigList(3 + 99).IndataValue)
         ComboBox4.Text = Config_string.传感器3字符串
         ' The panels are set explicitly because CheckedChanged does not fire when a checkbox
         ' already held the loaded value, so its panel would otherwise keep a stale state.
         Panel1.Enabled = CheckBox1.Checked
         Panel2.Enabled = CheckBox2.Checked
         Panel3.Enabled = CheckBox3.Checked
         Panel4.Enabled = CheckBox4.Checked
         ' Combo failures are raised only after every other control has been loaded, so one
         ' message covers them all. The message box shows fixed text rather than Errmsg.
         If ErrFlag Then
            Throw New Exception(Errmsg)
         End If
      Catch ex As Exception
         MsgBox(Me.Text & " - " & "ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
      End Try
   End Sub

   ''' <summary>
   ''' Copies the controls back into the same ConfigList slots that ReadValue reads, then refreshes
   ''' the curve point slots from a built-in table when a table curve is chosen.
   ''' </summary>
   Private Sub WriteValue()
      Try
         ' SelectedIndex is -1 when nothing is selected. In that case the slot keeps its previous
         ' value instead of receiving -1.
         If ComboBox0.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(3 + 83).IndataValue = ComboBox0.SelectedIndex
         If ComboBox1.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(3 + 84).IndataValue = ComboBox1.SelectedIndex
         If ComboBox2.SelectedIndex >= 0 Then BigConfig_2000.ConfigList(3 + 85).IndataValue = ComboBox2.SelectedIndex

         ' Checkboxes are stored as 1 or 0, the same encoding ReadValue tests with "= 1".
         BigConfig_2000.ConfigList(3 + 86).IndataValue = IIf(CheckBox1.Checked, 1, 0)
         BigConfig_2000.ConfigList(3 + 89).IndataValue = IIf(CheckBox2.Checked, 1, 0)
         BigConfig_2000.ConfigList(3 + 92).IndataValue = IIf(CheckBox3.Checked, 1, 0)
         BigConfig_2000.ConfigList(3 + 96).IndataValue = IIf(CheckBox4.Checked, 1, 0)
         BigConfig_2000.ConfigList(3 + 87).IndataValue = Cuint16(EditConfig1.CValue)
         BigConfig_2000.ConfigList(3 + 88).IndataValue = Cuint16(EditConfig2.CValue)
         BigConfig_2000.ConfigList(3 + 90).IndataValue = Cuint16(EditConfig3.CValue)
         BigConfig_2000.ConfigList(3 + 91).IndataValue = Cuint16(EditConfig4.CValue)
         BigConfig_2000.ConfigList(3 + 93).IndataValue = Cuint16(EditConfig5.CValue)
         BigConfig_2000.ConfigList(3 + 94).IndataValue = Cuint16(EditConfig6.CValue)
         BigConfig_2000.ConfigList(3 + 95).IndataValue = Cuint16(EditConfig7.CValue)
         BigConfig_2000.ConfigList(3 + 97).IndataValue = Cuint16(EditConfig8.CValue)
         BigConfig_2000.ConfigList(3 + 98).IndataValue = Cuint16(EditConfig9.CValue)
         BigConfig_2000.ConfigList(3 + 99).IndataValue = Cuint16(EditConfig10.CValue)
         Config_string.传感器3字符串 = ComboBox4.Text
         ' The curve table is picked by sensor type: index 2 uses Edit_OilIn_Curve, 3 uses
         ' Edit_FuelIn_Curve, and any other value, including -1, uses Edit_TemIn_Curve. Row 0 of a
         ' table fills slots 103 to 110 and row 1 fills 111 to 118.
         Dim a(,) As String
         Select Case (ComboBox0.SelectedIndex)
            Case 2

               a = Edit_OilIn_Curve
               Select Case (ComboBox1.SelectedIndex)
                  ' Curve indices 0 to 2 fall outside this range, so slots 103 to 118 are left
                  ' untouched. Indices 1 and 2 are the ones Button1 opens as user-editable curves,
                  ' so their edited points survive a write.
                  Case 3 To 13
                     For i = 0 To 7
                        ' Each table cell holds eight fixed-width fields of 5 characters each. For
                        ' example, i = 3 reads characters 16 to 20. Val parses the leading number,
                        ' and a field past the end of the string gives an empty string, which Val
                        ' turns into 0.
                        BigConfig_2000.ConfigList(103 + i).IndataValue = Val(Mid$(a(0, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                        BigConfig_2000.ConfigList(111 + i).IndataValue = Val(Mid$(a(1, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                     Next i

               End Select
            Case 3
               a = Edit_FuelIn_Curve
               Select Case (ComboBox1.SelectedIndex)
                  ' The fuel table is applied only for curve indices 3 to 5.
                  Case 3 To 5
                     For i = 0 To 7
                        BigConfig_2000.ConfigList(103 + i).IndataValue = Val(Mid$(a(0, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                        BigConfig_2000.ConfigList(111 + i).IndataValue = Val(Mid$(a(1, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                     Next i

               End Select

            Case Else
               a = Edit_TemIn_Curve
               Select Case (ComboBox1.SelectedIndex)
                  ' The temperature table is applied only for curve indices 3 to 11.
                  Case 3 To 11
                     For i = 0 To 7
                        BigConfig_2000.ConfigList(103 + i).IndataValue = Val(Mid$(a(0, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                        BigConfig_2000.ConfigList(111 + i).IndataValue = Val(Mid$(a(1, ComboBox1.SelectedIndex), i * 5 + 1, 5))
                     Next i

               End Select
         End Select
      Catch ex As Exception
         MsgBox(Me.Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
      End Try
   End Sub

   ''' <summary>
   ''' Sets the captions for the language in NorleNix.Common.Language, falling back to English for
   ''' any other value. Each call also appends one more item to ComboBox0, so calling it again would
   ''' add a duplicate entry.
   ''' </summary>
   Public Sub Linguister()
      If (NorleNix.Common.Language = NorleNix.Common._Language.文字简体) Then
         GroupBox1.Text = "可编程3传感器(T8)"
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
         ' This appended item comes after the entries AddComboItem placed in ComboBox0.
         ComboBox0.Items.Add("4 复用为输入口3")
      ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.文字繁体) Then
         GroupBox1.Text = "可編程3傳感器(T8)"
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
         ComboBox0.Items.Add("4 複用為輸入口3")
      Else
         GroupBox1.Text = "Flexible Sensor 3(T8)"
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
         ComboBox0.Items.Add("4 Multiplexed as Input3")
      End If
   End Sub


   ''' <summary>
   ''' Reconfigures the form for the chosen sensor type. The type decides whether Panel0 is enabled,
   ''' which list fills ComboBox1, the range and unit of the set and return value editors, and which
   ''' default block is loaded. The delay editors 2, 4, 7 and 10 keep their settings.
   ''' </summary>
   Private Sub ComboBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox0.SelectedIndexChanged
      Dim SelectIndex As Integer
      ' The previous curve index is carried over when it still fits the new list, and -1 is
      ' treated as 0. The default assignment that follows then replaces it.
      SelectIndex = ComboBox1.SelectedIndex
      If SelectIndex = -1 Then SelectIndex = 0
      Select Case (ComboBox0.SelectedIndex)
         ' Index 4 is handled exactly like 0, except that this branch disables Panel0 where index
         ' 1 enables it.
         Case 0, 4
            Panel0.Enabled = False
            AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
            If SelectIndex >= ComboBox1.Items.Count Then
               ComboBox1.SelectedIndex = 0
            Else
               ComboBox1.SelectedIndex = SelectIndex
            End If
            ' CTrackMin and CTrackMax bound the editor from -50 to 300, matching the range text
            ' shown to the user.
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

            ' InitValue_Config_2000 holds a 16-value default block per type, in the same order as
            ' the slots from 3+84 to 3+99. Temperature uses 1 to 16, pressure 44 to 59 and level
            ' 87 to 102, so the blocks are 43 apart.
            ComboBox1.SelectedIndex = InitValue_Config_2000(1)
            ComboBox2.SelectedIndex = InitValue_Config_2000(2)
            CheckBox1.Checked = InitValue_Config_2000(3) <> 0
            EditConfig1.CValue = InitValue_Config_2000(4)
            EditConfig2.CValue = InitValue_Config_2000(5)
            CheckBox2.Checked = InitValue_Config_2000(6) <> 0
            EditConfig3.CValue = InitValue_Config_2000(7)
            EditConfig4.CValue = InitValue_Config_2000(8)
            CheckBox3.Checked = InitValue_Config_2000(9) <> 0
            EditConfig5.CValue = InitValue_Config_2000(10)
            EditConfig6.CValue = InitValue_Config_2000(11)
            EditConfig7.CValue = InitValue_Config_2000(12)
            CheckBox4.Checked = InitValue_Config_2000(13) <> 0
            EditConfig8.CValue = InitValue_Config_2000(14)
            EditConfig9.CValue = InitValue_Config_2000(15)
            EditConfig10.CValue = InitValue_Config_2000(16)
         Case 1
            Panel0.Enabled = True
            AddComboItem(ComboBox1, Temperature_C, Temperature_TW, Temperature_E)
            If SelectIndex >= ComboBox1.Items.Count Then
               ComboBox1.SelectedIndex = 0
            Else
               ComboBox1.SelectedIndex = SelectIndex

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
            CheckBox1.Checked = InitValue_Config_2000(3) <> 0
            EditConfig1.CValue = InitValue_Config_2000(4)
            EditConfig2.CValue = InitValue_Config_2000(5)
            CheckBox2.Checked = InitValue_Config_2000(6) <> 0
            EditConfig3.CValue = InitValue_Config_2000(7)
            EditConfig4.CValue = InitValue_Config_2000(8)
            CheckBox3.Checked = InitValue_Config_2000(9) <> 0
            EditConfig5.CValue = InitValue_Config_2000(10)
            EditConfig6.CValue = InitValue_Config_2000(11)
            EditConfig7.CValue = InitValue_Config_2000(12)
            CheckBox4.Checked = InitValue_Config_2000(13) <> 0
            EditConfig8.CValue = InitValue_Config_2000(14)
            EditConfig9.CValue = InitValue_Config_2000(15)
            EditConfig10.CValue = InitValue_Config_2000(16)
         ' Pressure editors are bounded from 0 to 1000 kPa.
         Case 2
            Panel0.Enabled = True
            AddComboItem(ComboBox1, Pressure_C, Pressure_TW, Pressure_E)
            If SelectIndex >= ComboBox1.Items.Count Then
               ComboBox1.SelectedIndex = 0
            Else
               ComboBox1.SelectedIndex = SelectIndex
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

            ' Defaults for pressure come from block 44 to 59. For example, 46 and 49 feed
            ' CheckBox1 and CheckBox2.
            ComboBox1.SelectedIndex = InitValue_Config_2000(44)
            ComboBox2.SelectedIndex = InitValue_Config_2000(45)
            CheckBox1.Checked = InitValue_Config_2000(46) <> 0
            EditConfig1.CValue = InitValue_Config_2000(47)
            EditConfig2.CValue = InitValue_Config_2000(48)
            CheckBox2.Checked = InitValue_Config_2000(49) <> 0
            EditConfig3.CValue = InitValue_Config_2000(50)
            EditConfig4.CValue = InitValue_Config_2000(51)
            CheckBox3.Checked = InitValue_Config_2000(52) <> 0
            EditConfig5.CValue = InitValue_Config_2000(53)
            EditConfig6.CValue = InitValue_Config_2000(54)
            EditConfig7.CValue = InitValue_Config_2000(55)
            CheckBox4.Checked = InitValue_Config_2000(56) <> 0
            EditConfig8.CValue = InitValue_Config_2000(57)
            EditConfig9.CValue = InitValue_Config_2000(58)
            EditConfig10.CValue = InitValue_Config_2000(59)
         ' Level editors are bounded from 0 to 300 percent.
         Case 3
            Panel0.Enabled = True
            AddComboItem(ComboBox1, Level_C, Level_TW, Level_E)
            If SelectIndex >= ComboBox1.Items.Count Then
               ComboBox1.SelectedIndex = 0
            Else
               ComboBox1.SelectedIndex = SelectIndex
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
            CheckBox1.Checked = InitValue_Config_2000(89) <> 0
            EditConfig1.CValue = InitValue_Config_2000(90)
            EditConfig2.CValue = InitValue_Config_2000(91)
            CheckBox2.Checked = InitValue_Config_2000(92) <> 0
            EditConfig3.CValue = InitValue_Config_2000(93)
            EditConfig4.CValue = InitValue_Config_2000(94)
            CheckBox3.Checked = InitValue_Config_2000(95) <> 0
            EditConfig5.CValue = InitValue_Config_2000(96)
            EditConfig6.CValue = InitValue_Config_2000(97)
            EditConfig7.CValue = InitValue_Config_2000(98)
            CheckBox4.Checked = InitValue_Config_2000(99) <> 0
            EditConfig8.CValue = InitValue_Config_2000(100)
            EditConfig9.CValue = InitValue_Config_2000(101)
            EditConfig10.CValue = InitValue_Config_2000(102)
      End Select
   End Sub

   ''' <summary>
   ''' Enables Button1 only for curve indices that have an editable curve for the current type: 1 to
   ''' 11 for type 1, 1 to 13 for type 2, and 1 to 5 for type 3. For example, with type 2, index 13
   ''' enables the button and 14 disables it. Types 0, 4 and -1 leave the button as it was.
   ''' </summary>
   Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
      Select Case (ComboBox0.SelectedIndex)
         Case 1
            If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 11 Then
               Button1.Enabled = False
            Else
               Button1.Enabled = True
            End If
         Case 2
            If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 13 Then
               Button1.Enabled = False
            Else
               Button1.Enabled = True
            End If
         Case 3
            If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex > 5 Then
               Button1.Enabled = False
            Else
               Button1.Enabled = True
            End If
      End Select
   End Sub

   ''' <summary>
   ''' Each alarm checkbox enables the panel holding that alarm's values.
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
   ''' Hands the current choice to Frm_curve through the shared CurveDefine fields and reads back
   ''' the index the dialog leaves there.
   ''' </summary>
   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      CurveDefine.Curve_Caption = GroupBox1.Text
      CurveDefine.Curve_Index = ComboBox1.SelectedIndex
      CurveDefine.Curve_Name = ComboBox1.Text
      CurveDefine.Curve_Pro = True
      ' These base slots are the same 103 and 111 that WriteValue fills from the curve tables.
      CurveDefine.Curve_Pro_BaseX = 103
      CurveDefine.Curve_Pro_BaseY = 111

      Select Case (ComboBox0.SelectedIndex)
         Case 2
            CurveDefine.Curve_Type = _Curve_Type.油压
            ' Curve indices 1 and 2 are marked as user curves, with resistance and current/voltage
            ' definitions. Other indices open in non-user mode.
            If (ComboBox1.SelectedIndex = 1) Then
               CurveDefine.Curve_User = True
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            ElseIf (ComboBox1.SelectedIndex = 2) Then
               CurveDefine.Curve_User = True
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电流电压曲线
            ElseIf (ComboBox1.SelectedIndex = 12) Then
               CurveDefine.Curve_User = False
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
            ElseIf (ComboBox1.SelectedIndex = 13) Then
               CurveDefine.Curve_User = False
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
            Else
               CurveDefine.Curve_User = False
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            End If
         Case 3
            CurveDefine.Curve_Type = _Curve_Type.液位
            If (ComboBox1.SelectedIndex = 1) Then
               CurveDefine.Curve_User = True
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            ElseIf (ComboBox1.SelectedIndex = 2) Then
               CurveDefine.Curve_User = True
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电流电压曲线
            Else
               CurveDefine.Curve_User = False
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            End If
         ' Every type other than 2 and 3 opens as a temperature curve, matching the table choice
         ' in WriteValue.
         Case Else
            CurveDefine.Curve_Type = _Curve_Type.温度
            If (ComboBox1.SelectedIndex = 1) Then
               CurveDefine.Curve_User = True
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            ElseIf (ComboBox1.SelectedIndex = 2) Then
               CurveDefine.Curve_User = True
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电流电压曲线
            Else
               CurveDefine.Curve_User = False
               CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            End If
      End Select
      Dim curveForm As New Frm_curve()
      curveForm.ShowDialog()
      ' The dialog may change CurveDefine.Curve_Index, so it is applied back to ComboBox1. This
      ' fires ComboBox1_SelectedIndexChanged and updates Button1.
      ComboBox1.SelectedIndex = CurveDefine.Curve_Index
      curveForm.Dispose()
   End Sub


   ''' <summary>
   ''' Handles ComboBox4 only, so the cast of sender always targets that box. Each text change
   ''' passes the box and a limit of 20 to ChkTxtMaxByte.
   ''' </summary>
   Private Sub ComboBox31_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.TextChanged
      ' No check is made while the form is disabled.
      If (Not Me.Enabled) Then Exit Sub
      Dim temp As ComboBox = CType(sender, ComboBox)
      ChkTxtMaxByte(temp, 20)
   End Sub
End Class
