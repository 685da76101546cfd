' Refreshes a generator status screen on every Timer1 tick from the shared RealTimeData word
' table, the RealTimeByteData byte table and the BigConfig_* configuration blocks. When ComStyle
' is 4 or ComData_Err is set, InitDisplay is called and nothing else runs. Otherwise one pass
' fills the engine, expansion sensor, maintenance, input and output fields. Each field is gated by
' configuration values and by the controller version held in word 83. The pass then rewrites the
' shared BJ* message tables from user-configured names, passes the alarm bytes through GetAlarmStr
' into ShutDownList and AlarmList, and redraws the list boxes and flashing headers. The tables
' must be rewritten before GetAlarmStr reads them in the same tick.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Partial Public Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every label is recomputed from the shared tables on each tick, and nothing is cached between
    ''' ticks except the list box contents and the header colours. A change to a configuration block
    ''' therefore appears on the next tick without any other call.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Holds one configured name at a time. An empty value means no name was set, and the
        ' built-in caption from Sensor or Maintance is shown instead.
        Dim strTemp As String
        ' Shared index for the PQKTemp loop and for the three list box comparison loops further
        ' down.
        Dim i As Integer
        ' With ComStyle 4 the display is reset and the whole data branch is skipped, just as on a
        ' communication error. The two paths differ only in the explicit Exit Sub.
        If (ComStyle = 4) Then
            InitDisplay()
        ElseIf ComData_Err Then
            ' On a communication error the screen goes back to the state InitDisplay sets instead
            ' of showing the last words received. Exit Sub stops before any alarm table or list is
            ' touched, so those keep their contents from the last good tick.
            InitDisplay()
            Exit Sub
        Else
            ' Engine speed and the two voltages in words 40 to 42 are shown whatever the engine
            ' mode below says.
            With RealTimeData
                Label9.Text = CStr(.Item(40)) & " r/min"
                ' 32766 is a reserved word value that is shown as hashes in place of a number. For
                ' example, word 40 = 1500 shows '1500 r/min', and 32766 shows '#### r/min'.
                If RealTimeData.Item(40) = 32766 Then
                    Label9.Text = "#### r/min"
                Else
                    Label9.Text = CStr(.Item(40)) & " r/min"
                End If
                Label10.Text = GetMonitorValue(.Item(41), 1, False) & " V"
                Label11.Text = GetMonitorValue(.Item(42), 1, False) & " V"
            End With
            With BigConfig_2000
                ' ConfigList(0) of BigConfig_2000 is the engine data mode. 0 greys out GroupBox11
                ' and skips every engine field. Any other value fills them, and values 3 and 2
                ' additionally unlock the intake block and the 20 temperature block further down.
                If .ConfigList(0).ModValue = 0 Then '启用发动机强电
                    '发动机数据无效===<不显示>
                    GroupBox11.Enabled = False
                    ' In mode 0 the engine labels are handed to SetInitEngineStrongInfo instead of
                    ' being filled from words 61 to 160 and 259 to 323.
                    SetInitEngineStrongInfo()
                Else
                    ' The group is re-enabled on every tick in this branch, because a previous
                    ' tick in mode 0 may have disabled it.
                    GroupBox11.Enabled = True
                    '发动机数据显示
                    '机油压力
                    Label1.Text = GetPressValue(RealTimeData.Item(96), 1, False, -1)
                    '机油压力2
                    Label2.Text = GetPressValue(RealTimeData.Item(97), 1, False, -1)
                    ' Word 101 goes through the same GetPressValue arguments as the two oil
                    ' pressure words above it.
                    Label6.Text = GetPressValue(RealTimeData.Item(101), 1, False, -1)
                    '机油温度
                    Label4.Text = GetTempValue(RealTimeData.Item(99), 1)
                    '冷却液温度
                    Label5.Text = GetTempValue(RealTimeData.Item(100), 1)

                    '燃油油位
                    Label38.Text = GetMonitorValue(RealTimeData.Item(94), 1, False) & "%"
                    '进气温度
                    Label3.Text = GetTempValue(RealTimeData.Item(98), 1)
                    '排气温度
                    Label40.Text = GetTempValue(RealTimeData.Item(95), 1)
                    '加油量
                    Label7.Text = GetMonitorValue(RealTimeData.Item(102), 1, False) & " L/h"
                    '累计油耗
                    Label8.Text = CU16toInt32(RealTimeData.Item(105), RealTimeData.Item(104), False, -1) & " L"
                    '燃油温度
                    Label17.Text = GetTempValue(RealTimeData.Item(106), 1)
                    '大气压力
                    Label18.Text = GetPressValue(RealTimeData.Item(61), 1, False, -1)
                    '累计运行时间
                    Label25.Text = CU16toInt32(RealTimeData.Item(140), RealTimeData.Item(139), False, -1) & " h"
                    ' The second argument to GetMonitorValue differs between fields: it is 1 for
                    ' words 94, 102 and 153 and -1 for words 62 and 154 to 160. Copy it exactly
                    ' when adding a field. The unit text is appended by these lines, not by
                    ' GetMonitorValue.
                    Label31.Text = GetMonitorValue(RealTimeData.Item(62), -1, False) & "%"
                    Label44.Text = GetMonitorValue(RealTimeData.Item(153), 1, False) & "%"
                    Label47.Text = GetMonitorValue(RealTimeData.Item(154), -1, False) & "°C"
                    Label49.Text = GetMonitorValue(RealTimeData.Item(155), -1, False) & "g/h"
                    Label51.Text = GetMonitorValue(RealTimeData.Item(156), -1, False) & "kPa"
                    Label53.Text = GetMonitorValue(RealTimeData.Item(157), -1, False) & "%"
                    Label57.Text = GetMonitorValue(RealTimeData.Item(158), -1, False) & "%"
                    Label59.Text = GetMonitorValue(RealTimeData.Item(159), -1, False) & "°C"
                    Label61.Text = GetMonitorValue(RealTimeData.Item(160), -1, False) & "°C"

                    ' Word 300 is a two-state flag: 0 shows No and 1 shows Yes. 32767 and 32766
                    ' show the reserved markers '++++' and '####'. Any other value shows Error.
                    If RealTimeData.Item(300) = 0 Then
                        Label63.Text = "No"
                    ElseIf RealTimeData.Item(300) = 1 Then
                        Label63.Text = "Yes"
                    ElseIf RealTimeData.Item(300) = 32767 Then
                        Label63.Text = "++++"
                    ElseIf RealTimeData.Item(300) = 32766 Then
                        Label63.Text = "####"
                    Else
                        Label63.Text = "Error"
                    End If


                    ' Word 83 is the controller version times ten (see Label15), so >= 16 means V
                    ' 1.6 or later. These three fields also need engine mode 3. Example: version
                    ' 15 in mode 3, or version 18 in mode 2, leaves all three as dashes. VB's And
                    ' evaluates both operands here.
                    If (RealTimeData.Item(83) >= 16) And (.ConfigList(0).ModValue = 3) Then
                        '进气管压力
                        Label78.Text = GetMonitorValue(RealTimeData.Item(259), -1, False) & "kPa"
                        '车速
                        Label80.Text = GetMonitorValue(RealTimeData.Item(260), -1, False) & "km/h"
                        '负载百分比
                        Label82.Text = GetMonitorValue(RealTimeData.Item(261), -1, False) & "%"
                    Else
                        ' Dashes mark a field that the connected version or the selected mode does
                        ' not supply.
                        Label78.Text = "- - -"
                        Label80.Text = "- - -"
                        Label82.Text = "- - -"
                    End If


                    ' This block needs V 1.8 or later (word 83 >= 18) and engine mode 2. Because
                    ' the mode is a single value, this block and the mode 3 intake block above are
                    ' never both filled on the same tick.
                    If (RealTimeData.Item(83) >= 18) And (.ConfigList(0).ModValue = 2) Then
                        ' PQKTemp entry i reads word 304 + i, so i = 0 reads word 304 and i = 19
                        ' reads word 323, always with -1 as the conversion argument.
                        For i = 0 To 19
                            PQKTemp(i).Text = GetMonitorValue(RealTimeData.Item(304 + i), -1, False) & "°C"
                        Next
                    Else
                        ' The fallback dashes every entry in PQKTemp, not only indices 0 to 19.
                        For Each t In PQKTemp
                            t.Text = "- - -"
                        Next
                    End If


                End If

            End With

            ' 燃气发电机 增加冷却液流量 
            If RealTimeData.Item(83) >= 17 Then
                ' Coolant flow exists only from V 1.7 (word 83 >= 17). BigConfig_2242
                ' ConfigList(1) = 0 switches it off, greys both labels and shows dashes.
                If BigConfig_2242.ConfigList(1).ModValue = 0 Then
                    Label100.Enabled = False
                    Label101.Enabled = False
                    Label101.Text = "- - -"

                Else
                    Label100.Enabled = True
                    Label101.Enabled = True
                    ' ConfigList(3) picks the unit for word 149: 0 shows L/min and any other value
                    ' shows m3/h. The word goes through GetMonitorValueU rather than
                    ' GetMonitorValue, with second argument 1 for L/min and 2 for m3/h. Keep the
                    ' two in step when changing the unit.
                    If BigConfig_2242.ConfigList(3).ModValue = 0 Then
                        '  上传的是B9  0 L/min 1 m3/h   显示:xxx L/min 或xxx m3/h
                        Label101.Text = GetMonitorValueU(RealTimeData.Item(149), 1, False) & " L/min"
                    Else

                        ' The m3/h reading uses the same word 149 as the L/min reading, and only
                        ' the conversion argument and suffix change.
                        Label101.Text = GetMonitorValueU(RealTimeData.Item(149), 2, False) & " m3/h"
                    End If
                End If

            Else
                ' Before V 1.7 the labels stay enabled but show dashes. This differs from the
                ' switched-off case above, where both labels are greyed.
                Label100.Enabled = True
                Label101.Enabled = True
                Label101.Text = "- - -"
            End If
            '----------------------------------------------------------------------
            'if config expansion1 sensors are enabled, read data

            If BigConfig_1000.ConfigList(28).ModValue = 1 Or BigConfig_1000.ConfigList(28).ModValue = 4 Then
                ' Expansion sensor 1 reads word 34. Mode 1 or 4 reads it as temperature, 2 or 5 as
                ' pressure and 3 or 6 as level. Any other mode, including 0, shows dashes. Unlike
                ' the engine fields, the conversion helpers get 0 as their second argument here.
                Label32.Text = GetTempValue(RealTimeData.Item(34), 0)
            ElseIf BigConfig_1000.ConfigList(28).ModValue = 2 Or BigConfig_1000.ConfigList(28).ModValue = 5 Then
                Label32.Text = GetPressValue(RealTimeData.Item(34), 0, False, -1)
            ElseIf BigConfig_1000.ConfigList(28).ModValue = 3 Or BigConfig_1000.ConfigList(28).ModValue = 6 Then
                Label32.Text = GetLevelValue(RealTimeData.Item(34))
            Else
                ' The dashes keep the label from showing a reading left over from an earlier mode.
                Label32.Text = "- - -"
            End If

            ' Sensor names live in BigConfig_4500 in slots of length 10 starting at offsets 0, 10,
            ' 20, 30, 40 and 50 for sensors 1 to 6. The same slots feed the alarm texts further
            ' down.
            strTemp = stringFromConfig(BigConfig_4500, 0, 10, True)
            ' IIf evaluates both arms, so Sensor(0) is read even when a name is configured. With
            ' an empty name, the built-in Sensor(0) caption is shown.
            Label27.Text = IIf(strTemp = "", Sensor(0), strTemp)

            ' Sensor 2 reads word 36 under BigConfig_1000 ConfigList(55), with the same mode
            ' numbers as sensor 1.
            If BigConfig_1000.ConfigList(55).ModValue = 1 Or BigConfig_1000.ConfigList(55).ModValue = 4 Then
                Label33.Text = GetTempValue(RealTimeData.Item(36), 0)
            ElseIf BigConfig_1000.ConfigList(55).ModValue = 2 Or BigConfig_1000.ConfigList(55).ModValue = 5 Then
                Label33.Text = GetPressValue(RealTimeData.Item(36), 0, False, -1)
            ElseIf BigConfig_1000.ConfigList(55).ModValue = 3 Or BigConfig_1000.ConfigList(55).ModValue = 6 Then
                Label33.Text = GetLevelValue(RealTimeData.Item(36))
            Else
                Label33.Text = "- - -"
            End If
            ' Sensor 2's name comes from offset 10 and falls back to Sensor(1).
            strTemp = stringFromConfig(BigConfig_4500, 10, 10, True)
            Label28.Text = IIf(strTemp = "", Sensor(1), strTemp)

            ' Sensors 3 to 6 take their mode from BigConfig_2000 instead of BigConfig_1000. Sensor
            ' 3 uses slot 6 and word 38.
            If BigConfig_2000.ConfigList(6).ModValue = 1 Or BigConfig_2000.ConfigList(6).ModValue = 4 Then
                Label34.Text = GetTempValue(RealTimeData.Item(38), 0)
            ElseIf BigConfig_2000.ConfigList(6).ModValue = 2 Or BigConfig_2000.ConfigList(6).ModValue = 5 Then
                Label34.Text = GetPressValue(RealTimeData.Item(38), 0, False, -1)
            ElseIf BigConfig_2000.ConfigList(6).ModValue = 3 Or BigConfig_2000.ConfigList(6).ModValue = 6 Then
                Label34.Text = GetLevelValue(RealTimeData.Item(38))
            Else
                Label34.Text = "- - -"
            End If
            strTemp = stringFromConfig(BigConfig_4500, 20, 10, True)
            Label29.Text = IIf(strTemp = "", Sensor(2), strTemp)

            ' Sensors 4 to 6 use BigConfig_2000 slots 175, 192 and 209 (17 apart) and words 171,
            ' 173 and 175 (2 apart). The mode numbers and fallbacks are unchanged.
            If BigConfig_2000.ConfigList(175).ModValue = 1 Or BigConfig_2000.ConfigList(175).ModValue = 4 Then
                Label76.Text = GetTempValue(RealTimeData.Item(171), 0)
            ElseIf BigConfig_2000.ConfigList(175).ModValue = 2 Or BigConfig_2000.ConfigList(175).ModValue = 5 Then
                Label76.Text = GetPressValue(RealTimeData.Item(171), 0, False, -1)
            ElseIf BigConfig_2000.ConfigList(175).ModValue = 3 Or BigConfig_2000.ConfigList(175).ModValue = 6 Then
                Label76.Text = GetLevelValue(RealTimeData.Item(171))
            Else
                Label76.Text = "- - -"
            End If
            strTemp = stringFromConfig(BigConfig_4500, 30, 10, True)
            Label72.Text = IIf(strTemp = "", Sensor(3), strTemp)

            ' Sensor 5 uses slot 192 and word 173. Its name comes from offset 40 with Sensor(4) as
            ' the fallback.
            If BigConfig_2000.ConfigList(192).ModValue = 1 Or BigConfig_2000.ConfigList(192).ModValue = 4 Then
                Label75.Text = GetTempValue(RealTimeData.Item(173), 0)
            ElseIf BigConfig_2000.ConfigList(192).ModValue = 2 Or BigConfig_2000.ConfigList(192).ModValue = 5 Then
                Label75.Text = GetPressValue(RealTimeData.Item(173), 0, False, -1)
            ElseIf BigConfig_2000.ConfigList(192).ModValue = 3 Or BigConfig_2000.ConfigList(192).ModValue = 6 Then
                Label75.Text = GetLevelValue(RealTimeData.Item(173))
            Else
                Label75.Text = "- - -"
            End If
            strTemp = stringFromConfig(BigConfig_4500, 40, 10, True)
            Label74.Text = IIf(strTemp = "", Sensor(4), strTemp)

            ' Sensor 6 uses slot 209 and word 175. Its name comes from offset 50 with Sensor(5) as
            ' the fallback.
            If BigConfig_2000.ConfigList(209).ModValue = 1 Or BigConfig_2000.ConfigList(209).ModValue = 4 Then
                Label71.Text = GetTempValue(RealTimeData.Item(175), 0)
            ElseIf BigConfig_2000.ConfigList(209).ModValue = 2 Or BigConfig_2000.ConfigList(209).ModValue = 5 Then
                Label71.Text = GetPressValue(RealTimeData.Item(175), 0, False, -1)
            ElseIf BigConfig_2000.ConfigList(209).ModValue = 3 Or BigConfig_2000.ConfigList(209).ModValue = 6 Then
                Label71.Text = GetLevelValue(RealTimeData.Item(175))
            Else
                Label71.Text = "- - -"
            End If
            ' Offset 50 is the last sensor name slot. The alarm section below reuses offsets 0 to
            ' 50 in the same order.
            strTemp = stringFromConfig(BigConfig_4500, 50, 10, True)
            Label73.Text = IIf(strTemp = "", Sensor(5), strTemp)

            ''=====================================================================
            ' now for the maintenance ID
            strTemp = stringFromConfig(BigConfig_4800, 0, 10, True)
            ' Maintenance names come from BigConfig_4800 at offsets 0, 10 and 20, with
            ' Maintance(0) to Maintance(2) as the fallbacks.
            Label65.Text = IIf(strTemp = "", Maintance(0), strTemp)
            ' Timer 1 is shown only when BigConfig_2000 ConfigList(118) is exactly 1. Words 161 to
            ' 163 are joined with colons, and the last two are padded to two digits. For example,
            ' 1234, 5 and 7 give '1234:05:07'.
            If BigConfig_2000.ConfigList(118).ModValue = 1 Then
                ' maint1 time is ON
                Label68.Text = Format(RealTimeData.Item(161), "######0:") & Format(RealTimeData.Item(162), "00:") & Format(RealTimeData.Item(163), "00")
            Else
                ' A switched-off timer shows this three-dash text in place of the joined words.
                Label68.Text = "---"
            End If
            strTemp = stringFromConfig(BigConfig_4800, 10, 10, True)
            Label64.Text = IIf(strTemp = "", Maintance(1), strTemp)
            ' Timer 2 follows the same rule with slot 127 and words 164 to 166.
            If BigConfig_2000.ConfigList(127).ModValue = 1 Then
                Label67.Text = Format(RealTimeData.Item(164), "######0:") & Format(RealTimeData.Item(165), "00:") & Format(RealTimeData.Item(166), "00")
            Else
                Label67.Text = "---"
            End If
            strTemp = stringFromConfig(BigConfig_4800, 20, 10, True)
            Label69.Text = IIf(strTemp = "", Maintance(2), strTemp)
            ' Timer 3 uses slot 136 and words 167 to 169. The enable slots step by 9.
            If BigConfig_2000.ConfigList(136).ModValue = 1 Then
                Label70.Text = Format(RealTimeData.Item(167), "######0:") & Format(RealTimeData.Item(168), "00:") & Format(RealTimeData.Item(169), "00")
            Else
                Label70.Text = "---"
            End If

            ' Each GetInputStr call gets the input number, then 42, 44 or 46, then 0, 10 or 20.
            ' The last argument steps by 10, like the name slots used for the input alarms below.
            Label56.Text = GetInputStr(1, 42, 0)
            Label66.Text = GetInputStr(2, 44, 10)
            Label55.Text = GetInputStr(3, 46, 20)
            ' All three input pictures read byte 6 and differ only in the position argument, 1 to
            ' 3.
            SetInputPic(RealTimeByteData.Item(6), 1, PictureBox1)
            SetInputPic(RealTimeByteData.Item(6), 2, PictureBox2)
            SetInputPic(RealTimeByteData.Item(6), 3, PictureBox3)
            ' Output captions come from BigConfig_1000 slots 52 to 54 through GetLanString, which
            ' picks among the three Output_20 tables.
            Label42.Text = GetLanString(BigConfig_1000.ConfigList(52).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            Label21.Text = GetLanString(BigConfig_1000.ConfigList(53).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            Label22.Text = GetLanString(BigConfig_1000.ConfigList(54).ModValue, Output_20_C, Output_20_TW, Output_20_E)
            ' The four output pictures all read byte 7, at positions 2 to 5.
            SetOutputPic(RealTimeByteData.Item(7), 2, PictureBox14)
            SetOutputPic(RealTimeByteData.Item(7), 3, PictureBox15)
            SetOutputPic(RealTimeByteData.Item(7), 4, PictureBox16)
            SetOutputPic(RealTimeByteData.Item(7), 5, PictureBox17)

            ' Words 145 and 146 form one decimal number as 145 * 10000 + 146, so 146 carries the
            ' low four digits. For example, 12 and 3456 give 123456, followed by words 147 and 148
            ' after colons.
            With RealTimeData
                '实际数据存储地址 145-148 
                Label91.Text = CStr(.Item(145) * 10000 + .Item(146)) & ":" & CStr(.Item(147)) & ":" & CStr(.Item(148))
                ' Words 77 and 78 use the same two-word decimal join. For example, 3 and 25 give
                ' 30025.
                Label92.Text = CStr(.Item(77) * 10000 + .Item(78))


                ' Words 83 and 84 are versions times ten, shown with one decimal, so 18 gives 'V
                ' 1.8'. Word 83 is the same value tested against 16, 17 and 18 above.
                Label15.Text = "V " & Format(.Item(83) / 10, "0.0")
                Label20.Text = "V " & Format(.Item(84) / 10, "0.0")
                ' Each of words 124, 125 and 126 is converted to text and cut to its last two
                ' characters. The result is passed through Val, zero-padded to two digits and
                ' prefixed with '20'. For example, 123 contributes '23' and 4 contributes '04'.
                Label24.Text = "20" & Format(Val(Microsoft.VisualBasic.Right$(.Item(124), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right$(.Item(125), 2)), "00") & "-" & Format(Val(Microsoft.VisualBasic.Right$(.Item(126), 2)), "00")
            End With

            ' The three lists start empty on every tick, so entries from the previous tick never
            ' carry over.
            ShutDownList.Clear()
            AlarmList.Clear()
            List指示.Clear()

            'Enable alarm,if the bank is blank (ie no text) then do not enable any of the alarms
            If stringFromConfig(BigConfig_4500, 0, 10, True).Length > 0 Then
                ' Sensor 1's configured name prefixes every sensor 1 message in all three language
                ' tables. With an empty name, the Sensor1 defaults in the Else branch are written
                ' instead. The tables are shared and rewritten every tick, so clearing a name in
                ' the configuration restores the defaults on the next tick.
                BJ4_C(3) = stringFromConfig(BigConfig_4500, 0, 10, True) & "开路警告"
                BJ4_TW(3) = stringFromConfig(BigConfig_4500, 0, 10, True) & "開路警告"
                BJ4_E(3) = stringFromConfig(BigConfig_4500, 0, 10, True) & " Open Warn"
                BJ5_C(4) = stringFromConfig(BigConfig_4500, 0, 10, True) & "开路停机"
                BJ5_TW(4) = stringFromConfig(BigConfig_4500, 0, 10, True) & "開路停機"
                BJ5_E(4) = stringFromConfig(BigConfig_4500, 0, 10, True) & " Open Shutdown"
                BJ11_C(0) = stringFromConfig(BigConfig_4500, 0, 10, True) & "高警告"
                BJ11_C(1) = stringFromConfig(BigConfig_4500, 0, 10, True) & "低警告"
                BJ11_TW(0) = stringFromConfig(BigConfig_4500, 0, 10, True) & "高警告"
                BJ11_TW(1) = stringFromConfig(BigConfig_4500, 0, 10, True) & "低警告"
                BJ11_E(0) = stringFromConfig(BigConfig_4500, 0, 10, True) & " High Warning"
                BJ11_E(1) = stringFromConfig(BigConfig_4500, 0, 10, True) & " Low Warning"
                BJ12_C(0) = stringFromConfig(BigConfig_4500, 0, 10, True) & "高报警停机"
                BJ12_C(1) = stringFromConfig(BigConfig_4500, 0, 10, True) & "低报警停机"
                BJ12_TW(0) = stringFromConfig(BigConfig_4500, 0, 10, True) & "高報警停機"
                BJ12_TW(1) = stringFromConfig(BigConfig_4500, 0, 10, True) & "低報警停機"
                BJ12_E(0) = stringFromConfig(BigConfig_4500, 0, 10, True) & " High Shutdown"
                BJ12_E(1) = stringFromConfig(BigConfig_4500, 0, 10, True) & " Low Shutdown"
            Else
                ' The defaults must fill exactly the slots that the named branch fills (BJ4 slot
                ' 3, BJ5 slot 4, BJ11 slots 0-1 and BJ12 slots 0-1). Otherwise a name removed from
                ' the configuration would stay in the skipped slots.
                BJ5_C(4) = "传感器1开路停机"
                BJ5_TW(4) = "傳感器1開路停機"
                BJ5_E(4) = "Sensor1 Open Shutdown"
                BJ12_C(0) = "传感器1高报警停机"
                BJ12_C(1) = "传感器1低报警停机"
                BJ12_TW(0) = "傳感器1高報警停機"
                BJ12_TW(1) = "傳感器1低報警停機"
                BJ12_E(0) = "Sensor1 High Shutdown"
                BJ12_E(1) = "Sensor1 Low Shutdown"

                BJ4_C(3) = "传感器1开路警告"
                BJ11_C(0) = "传感器1高警告"
                BJ11_C(1) = "传感器1低警告"
                BJ4_TW(3) = "傳感器1開路警告"
                BJ11_TW(0) = "傳感器1高警告"
                BJ11_TW(1) = "傳感器1低警告"
                BJ4_E(3) = "Sensor1 Open Warn"
                BJ11_E(0) = "Sensor1 High Warning"
                BJ11_E(1) = "Sensor1 Low Warning"


            End If
            ' Sensor 2 owns BJ4 slot 4, BJ5 slot 5, BJ11 slots 2-3 and BJ12 slots 2-3, in both
            ' branches.
            If stringFromConfig(BigConfig_4500, 10, 10, True).Length > 0 Then
                BJ5_C(5) = stringFromConfig(BigConfig_4500, 10, 10, True) & "开路停机"
                BJ5_TW(5) = stringFromConfig(BigConfig_4500, 10, 10, True) & "開路停機"
                BJ5_E(5) = stringFromConfig(BigConfig_4500, 10, 10, True) & " Open Shutdown"
                BJ12_C(2) = stringFromConfig(BigConfig_4500, 10, 10, True) & "高报警停机"
                BJ12_C(3) = stringFromConfig(BigConfig_4500, 10, 10, True) & "低报警停机"
                BJ12_TW(2) = stringFromConfig(BigConfig_4500, 10, 10, True) & "高報警停機"
                BJ12_TW(3) = stringFromConfig(BigConfig_4500, 10, 10, True) & "低報警停機"
                BJ12_E(2) = stringFromConfig(BigConfig_4500, 10, 10, True) & " High Shutdown"
                BJ12_E(3) = stringFromConfig(BigConfig_4500, 10, 10, True) & " Low Shutdown"


                BJ4_C(4) = stringFromConfig(BigConfig_4500, 10, 10, True) & "开路警告"
                BJ11_C(2) = stringFromConfig(BigConfig_4500, 10, 10, True) & "高警告"
                BJ11_C(3) = stringFromConfig(BigConfig_4500, 10, 10, True) & "低警告"
                BJ4_TW(4) = stringFromConfig(BigConfig_4500, 10, 10, True) & "開路警告"
                BJ11_TW(2) = stringFromConfig(BigConfig_4500, 10, 10, True) & "高警告"
                BJ11_TW(3) = stringFromConfig(BigConfig_4500, 10, 10, True) & "低警告"
                BJ4_E(4) = stringFromConfig(BigConfig_4500, 10, 10, True) & " Open Warn"
                BJ11_E(2) = stringFromConfig(BigConfig_4500, 10, 10, True) & " High Warning"
                BJ11_E(3) = stringFromConfig(BigConfig_4500, 10, 10, True) & " Low Warning"
            Else
                BJ5_C(5) = "传感器2开路停机"
                BJ5_TW(5) = "傳感器2開路停機"
                BJ5_E(5) = "Sensor2 Open Shutdown"
                BJ12_C(2) = "传感器2高报警停机"
                BJ12_C(3) = "传感器2低报警停机"
                BJ12_TW(2) = "傳感器2高報警停機"
                BJ12_TW(3) = "傳感器2低報警停機"
                BJ12_E(2) = "Sensor2 High Shutdown"
                BJ12_E(3) = "Sensor2 Low Shutdown"


                BJ4_C(4) = "传感器2开路警告"
                BJ11_C(2) = "传感器2高警告"
                BJ11_C(3) = "传感器2低警告"
                BJ4_TW(4) = "傳感器2開路警告"
                BJ11_TW(2) = "傳感器2高警告"
                BJ11_TW(3) = "傳感器2低警告"
                BJ4_E(4) = "Sensor2 Open Warn"
                BJ11_E(2) = "Sensor2 High Warning"
                BJ11_E(3) = "Sensor2 Low Warning"


            End If
            ' Sensor 3 owns BJ4 slot 5, BJ5 slot 6, BJ11 slots 4-5 and BJ12 slots 4-5.
            If stringFromConfig(BigConfig_4500, 20, 10, True).Length > 0 Then
                BJ5_C(6) = stringFromConfig(BigConfig_4500, 20, 10, True) & "开路停机"
                BJ5_TW(6) = stringFromConfig(BigConfig_4500, 20, 10, True) & "開路停機"
                BJ5_E(6) = stringFromConfig(BigConfig_4500, 20, 10, True) & " Open Shutdown"
                BJ12_C(4) = stringFromConfig(BigConfig_4500, 20, 10, True) & "高报警停机"
                BJ12_C(5) = stringFromConfig(BigConfig_4500, 20, 10, True) & "低报警停机"
                BJ12_TW(4) = stringFromConfig(BigConfig_4500, 20, 10, True) & "高報警停機"
                BJ12_TW(5) = stringFromConfig(BigConfig_4500, 20, 10, True) & "低報警停機"
                BJ12_E(4) = stringFromConfig(BigConfig_4500, 20, 10, True) & " High Shutdown"
                BJ12_E(5) = stringFromConfig(BigConfig_4500, 20, 10, True) & " Low Shutdown"


                BJ4_C(5) = stringFromConfig(BigConfig_4500, 20, 10, True) & "开路警告"
                BJ11_C(4) = stringFromConfig(BigConfig_4500, 20, 10, True) & "高警告"
                BJ11_C(5) = stringFromConfig(BigConfig_4500, 20, 10, True) & "低警告"
                BJ4_TW(5) = stringFromConfig(BigConfig_4500, 20, 10, True) & "開路警告"
                BJ11_TW(4) = stringFromConfig(BigConfig_4500, 20, 10, True) & "高警告"
                BJ11_TW(5) = stringFromConfig(BigConfig_4500, 20, 10, True) & "低警告"
                BJ4_E(5) = stringFromConfig(BigConfig_4500, 20, 10, True) & " Open Warn"
                BJ11_E(4) = stringFromConfig(BigConfig_4500, 20, 10, True) & " High Warning"
                BJ11_E(5) = stringFromConfig(BigConfig_4500, 20, 10, True) & " Low Warning"
            Else
                BJ5_C(6) = "传感器3开路停机"
                BJ5_TW(6) = "傳感器3開路停機"
                BJ5_E(6) = "Sensor3 Open Shutdown"
                BJ12_C(4) = "传感器3高报警停机"
                BJ12_C(5) = "传感器3低报警停机"
                BJ12_TW(4) = "傳感器3高報警停機"
                BJ12_TW(5) = "傳感器3低報警停機"
                BJ12_E(4) = "Sensor3 High Shutdown"
                BJ12_E(5) = "Sensor3 Low Shutdown"


                BJ4_C(5) = "传感器3开路警告"
                BJ11_C(4) = "传感器3高警告"
                BJ11_C(5) = "传感器3低警告"
                BJ4_TW(5) = "傳感器3開路警告"
                BJ11_TW(4) = "傳感器3高警告"
                BJ11_TW(5) = "傳感器3低警告"
                BJ4_E(5) = "Sensor3 Open Warn"
                BJ11_E(4) = "Sensor3 High Warning"
                BJ11_E(5) = "Sensor3 Low Warning"


            End If
            ' Sensor 4 breaks the pattern. Its high and low shutdowns go to BJ10 slots 2-3 instead
            ' of BJ12, alongside BJ4 slot 2, BJ5 slot 1 and BJ11 slots 6-7.
            If stringFromConfig(BigConfig_4500, 30, 10, True).Length > 0 Then
                BJ5_C(1) = stringFromConfig(BigConfig_4500, 30, 10, True) & "开路停机"
                BJ5_TW(1) = stringFromConfig(BigConfig_4500, 30, 10, True) & "開路停機"
                BJ5_E(1) = stringFromConfig(BigConfig_4500, 30, 10, True) & " Open Shutdown"
                BJ11_C(6) = stringFromConfig(BigConfig_4500, 30, 10, True) & "高警告"
                BJ11_C(7) = stringFromConfig(BigConfig_4500, 30, 10, True) & "低警告"
                BJ11_TW(6) = stringFromConfig(BigConfig_4500, 30, 10, True) & "高警告"
                BJ11_TW(7) = stringFromConfig(BigConfig_4500, 30, 10, True) & "低警告"
                BJ11_E(6) = stringFromConfig(BigConfig_4500, 30, 10, True) & " High Warn"
                BJ11_E(7) = stringFromConfig(BigConfig_4500, 30, 10, True) & " Low Warn"


                BJ4_C(2) = stringFromConfig(BigConfig_4500, 30, 10, True) & "开路警告"
                BJ10_C(2) = stringFromConfig(BigConfig_4500, 30, 10, True) & "高报警停机"
                BJ10_C(3) = stringFromConfig(BigConfig_4500, 30, 10, True) & "低报警停机"
                BJ4_TW(2) = stringFromConfig(BigConfig_4500, 30, 10, True) & "開路警告"
                BJ10_TW(2) = stringFromConfig(BigConfig_4500, 30, 10, True) & "高報警停機"
                BJ10_TW(3) = stringFromConfig(BigConfig_4500, 30, 10, True) & "低報警停機"
                BJ4_E(2) = stringFromConfig(BigConfig_4500, 30, 10, True) & " Open Warn"
                BJ10_E(2) = stringFromConfig(BigConfig_4500, 30, 10, True) & " High Shutdown"
                BJ10_E(3) = stringFromConfig(BigConfig_4500, 30, 10, True) & " Low Shutdown"
            Else
                BJ5_C(1) = "传感器4开路停机"
                BJ5_TW(1) = "傳感器4開路停機"
                BJ5_E(1) = "Sensor4 Open Shutdown"
                BJ11_C(6) = "传感器4高警告"
                BJ11_C(7) = "传感器4低警告"
                BJ11_TW(6) = "傳感器4高警告"
                BJ11_TW(7) = "傳感器4低警告"
                BJ11_E(6) = "Sensor4 High Warning"
                BJ11_E(7) = "Sensor4 Low Warning"


                BJ4_C(2) = "传感器4开路警告"
                BJ10_C(2) = "传感器4高报警停机"
                BJ10_C(3) = "传感器4低报警停机"
                BJ4_TW(2) = "傳感器4開路警告"
                BJ10_TW(2) = "傳感器4高報警停機"
                BJ10_TW(3) = "傳感器4低報警停機"
                BJ4_E(2) = "Sensor4 Open Warn"
                BJ10_E(2) = "Sensor4 High Shutdown"
                BJ10_E(3) = "Sensor4 Low Shutdown"


            End If
            ' Sensor 5 uses BJ12 slots 6-7 for shutdowns and BJ13 slots 3-4 for high and low
            ' warnings, plus BJ4 slot 0 and BJ5 slot 2. BJ13 slots 0-2 belong to the three inputs
            ' below.
            If stringFromConfig(BigConfig_4500, 40, 10, True).Length > 0 Then
                BJ5_C(2) = stringFromConfig(BigConfig_4500, 40, 10, True) & "开路停机"
                BJ5_TW(2) = stringFromConfig(BigConfig_4500, 40, 10, True) & "開路停機"
                BJ5_E(2) = stringFromConfig(BigConfig_4500, 40, 10, True) & " Open Shutdown"
                BJ12_C(6) = stringFromConfig(BigConfig_4500, 40, 10, True) & "高报警停机"
                BJ12_C(7) = stringFromConfig(BigConfig_4500, 40, 10, True) & "低报警停机"
                BJ12_TW(6) = stringFromConfig(BigConfig_4500, 40, 10, True) & "高報警停機"
                BJ12_TW(7) = stringFromConfig(BigConfig_4500, 40, 10, True) & "低報警停機"
                BJ12_E(6) = stringFromConfig(BigConfig_4500, 40, 10, True) & " High Shutdown"
                BJ12_E(7) = stringFromConfig(BigConfig_4500, 40, 10, True) & " Low Shutdown"


                BJ4_C(0) = stringFromConfig(BigConfig_4500, 40, 10, True) & "开路警告"
                BJ13_C(3) = stringFromConfig(BigConfig_4500, 40, 10, True) & "高警告"
                BJ13_C(4) = stringFromConfig(BigConfig_4500, 40, 10, True) & "低警告"
                BJ4_TW(0) = stringFromConfig(BigConfig_4500, 40, 10, True) & "開路警告"
                BJ13_TW(3) = stringFromConfig(BigConfig_4500, 40, 10, True) & "高警告"
                BJ13_TW(4) = stringFromConfig(BigConfig_4500, 40, 10, True) & "低警告"
                BJ4_E(0) = stringFromConfig(BigConfig_4500, 40, 10, True) & " Open Warn"
                BJ13_E(3) = stringFromConfig(BigConfig_4500, 40, 10, True) & " High Warning"
                BJ13_E(4) = stringFromConfig(BigConfig_4500, 40, 10, True) & " Low Warning"
            Else
                BJ5_C(2) = "传感器5开路停机"
                BJ5_TW(2) = "傳感器5開路停機"
                BJ5_E(2) = "Sensor5 Open Shutdown"
                BJ12_C(6) = "传感器5高报警停机"
                BJ12_C(7) = "传感器5低报警停机"
                BJ12_TW(6) = "傳感器5高報警停機"
                BJ12_TW(7) = "傳感器5低報警停機"
                BJ12_E(6) = "Sensor5 High Shutdown"
                BJ12_E(7) = "Sensor5 Low Shutdown"


                BJ4_C(0) = "传感器5开路警告"
                BJ13_C(3) = "传感器5高警告"
                BJ13_C(4) = "传感器5低警告"
                BJ4_TW(0) = "傳感器5開路警告"
                BJ13_TW(3) = "傳感器5高警告"
                BJ13_TW(4) = "傳感器5低警告"
                BJ4_E(0) = "Sensor5 Open Warn"
                BJ13_E(3) = "Sensor5 High Warning"
                BJ13_E(4) = "Sensor5 Low Warning"


            End If
            ' Sensor 6 uses BJ10 slots 4-5 and BJ5 slot 3 for shutdowns, and all of BJ9 slots 0-2
            ' for its open, high and low warnings.
            If stringFromConfig(BigConfig_4500, 50, 10, True).Length > 0 Then
                BJ5_C(3) = stringFromConfig(BigConfig_4500, 50, 10, True) & "开路停机"
                BJ5_TW(3) = stringFromConfig(BigConfig_4500, 50, 10, True) & "開路停機"
                BJ5_E(3) = stringFromConfig(BigConfig_4500, 50, 10, True) & " Open Shutdown"
                BJ10_C(4) = stringFromConfig(BigConfig_4500, 50, 10, True) & "高报警停机"
                BJ10_C(5) = stringFromConfig(BigConfig_4500, 50, 10, True) & "低报警停机"
                BJ10_TW(4) = stringFromConfig(BigConfig_4500, 50, 10, True) & "高報警停機"
                BJ10_TW(5) = stringFromConfig(BigConfig_4500, 50, 10, True) & "低報警停機"
                BJ10_E(4) = stringFromConfig(BigConfig_4500, 50, 10, True) & " High Shutdown"
                BJ10_E(5) = stringFromConfig(BigConfig_4500, 50, 10, True) & " Low Shutdown"


                BJ9_C(0) = stringFromConfig(BigConfig_4500, 50, 10, True) & "开路警告"
                BJ9_C(1) = stringFromConfig(BigConfig_4500, 50, 10, True) & "高警告"
                BJ9_C(2) = stringFromConfig(BigConfig_4500, 50, 10, True) & "低警告"
                BJ9_TW(0) = stringFromConfig(BigConfig_4500, 50, 10, True) & "開路警告"
                BJ9_TW(1) = stringFromConfig(BigConfig_4500, 50, 10, True) & "高警告"
                BJ9_TW(2) = stringFromConfig(BigConfig_4500, 50, 10, True) & "低警告"
                BJ9_E(0) = stringFromConfig(BigConfig_4500, 50, 10, True) & " Open Warn"
                BJ9_E(1) = stringFromConfig(BigConfig_4500, 50, 10, True) & " High Warning"
                BJ9_E(2) = stringFromConfig(BigConfig_4500, 50, 10, True) & " Low Warning"
            Else
                BJ5_C(3) = "传感器6开路停机"
                BJ5_TW(3) = "傳感器6開路停機"
                BJ5_E(3) = "Sensor6 Open Shutdown"
                BJ10_C(4) = "传感器6高报警停机"
                BJ10_C(5) = "传感器6低报警停机"
                BJ10_TW(4) = "傳感器6高報警停機"
                BJ10_TW(5) = "傳感器6低報警停機"
                BJ10_E(4) = "Sensor6 High Shutdown"
                BJ10_E(5) = "Sensor6 Low Shutdown"


                BJ9_C(0) = "传感器6开路警告"
                BJ9_C(1) = "传感器6高警告"
                BJ9_C(2) = "传感器6低警告"
                BJ9_TW(0) = "傳感器6開路警告"
                BJ9_TW(1) = "傳感器6高警告"
                BJ9_TW(2) = "傳感器6低警告"
                BJ9_E(0) = "Sensor6 Open Warn"
                BJ9_E(1) = "Sensor6 High Warning"
                BJ9_E(2) = "Sensor6 Low Warning"


            End If
            '----------------------------------------------------------------------
            If stringFromConfig(BigConfig_4600, 0, 10, True).Length > 0 Then
                ' Inputs 1 to 3 take their names from BigConfig_4600 offsets 0, 10 and 20. They
                ' fill BJ13 slots 0-2 with warnings and BJ14 slots 0-2 with shutdowns.
                BJ13_C(0) = stringFromConfig(BigConfig_4600, 0, 10, True) & "警告"
                BJ13_TW(0) = stringFromConfig(BigConfig_4600, 0, 10, True) & "警告"
                BJ13_E(0) = stringFromConfig(BigConfig_4600, 0, 10, True) & " Warning"
                BJ14_C(0) = stringFromConfig(BigConfig_4600, 0, 10, True) & "停机"
                BJ14_TW(0) = stringFromConfig(BigConfig_4600, 0, 10, True) & "停機"
                BJ14_E(0) = stringFromConfig(BigConfig_4600, 0, 10, True) & " Shutdown"
            Else
                BJ13_C(0) = "输入口1警告"
                BJ13_TW(0) = "輸入口1警告"
                BJ13_E(0) = "Input1 Warning"
                BJ14_C(0) = "输入口1报警停机"
                BJ14_TW(0) = "輸入口1報警停機"
                BJ14_E(0) = "Input1 Shutdown"
            End If


            If stringFromConfig(BigConfig_4600, 10, 10, True).Length > 0 Then
                BJ13_C(1) = stringFromConfig(BigConfig_4600, 10, 10, True) & "警告"
                BJ13_TW(1) = stringFromConfig(BigConfig_4600, 10, 10, True) & "警告"
                BJ13_E(1) = stringFromConfig(BigConfig_4600, 10, 10, True) & " Warning"
                BJ14_C(1) = stringFromConfig(BigConfig_4600, 10, 10, True) & "停机"
                BJ14_TW(1) = stringFromConfig(BigConfig_4600, 10, 10, True) & "停機"
                BJ14_E(1) = stringFromConfig(BigConfig_4600, 10, 10, True) & " Shutdown"
            Else
                BJ13_C(1) = "输入口2警告"
                BJ13_TW(1) = "輸入口2警告"
                BJ13_E(1) = "Input2 Warning"
                BJ14_C(1) = "输入口2报警停机"
                BJ14_TW(1) = "輸入口2報警停機"
                BJ14_E(1) = "Input2 Shutdown"
            End If
            If stringFromConfig(BigConfig_4600, 20, 10, True).Length > 0 Then
                BJ13_C(2) = stringFromConfig(BigConfig_4600, 20, 10, True) & "警告"
                BJ13_TW(2) = stringFromConfig(BigConfig_4600, 20, 10, True) & "警告"
                BJ13_E(2) = stringFromConfig(BigConfig_4600, 20, 10, True) & " Warning"
                BJ14_C(2) = stringFromConfig(BigConfig_4600, 20, 10, True) & "停机"
                BJ14_TW(2) = stringFromConfig(BigConfig_4600, 20, 10, True) & "停機"
                BJ14_E(2) = stringFromConfig(BigConfig_4600, 20, 10, True) & " Shutdown"
            Else
                BJ13_C(2) = "输入口3警告"
                BJ13_TW(2) = "輸入口3警告"
                BJ13_E(2) = "Input3 Warning"
                BJ14_C(2) = "输入口3报警停机"
                BJ14_TW(2) = "輸入口3報警停機"
                BJ14_E(2) = "Input3 Shutdown"
            End If
            '----------------------------------------------------------------------
            If stringFromConfig(BigConfig_4800, 0, 10, True).Length > 0 Then
                ' Maintenance names from BigConfig_4800 feed BJ1 slots 7 and 6 and BJ5 slot 0 for
                ' shutdowns, and BJ2 slots 5 to 7 for warnings. Maintenance 3's shutdown therefore
                ' shares BJ5 with the sensor open shutdowns.
                BJ1_C(7) = stringFromConfig(BigConfig_4800, 0, 10, True) & "报警停机"
                BJ1_TW(7) = stringFromConfig(BigConfig_4800, 0, 10, True) & "報警停機"
                BJ1_E(7) = stringFromConfig(BigConfig_4800, 0, 10, True) & " Shutdown"
                BJ2_C(5) = stringFromConfig(BigConfig_4800, 0, 10, True) & "警告"
                BJ2_TW(5) = stringFromConfig(BigConfig_4800, 0, 10, True) & "警告"
                BJ2_E(5) = stringFromConfig(BigConfig_4800, 0, 10, True) & " Warning"
            Else
                ' Without a configured name, the fixed Maintenance1 texts fill the same BJ1 and
                ' BJ2 slots as the named branch.
                BJ1_C(7) = "维护1报警停机"
                BJ1_TW(7) = "维护1报警停机"
                BJ1_E(7) = "Maintenance1 Shutdown"
                BJ2_C(5) = "维护1警告"
                BJ2_TW(5) = "維護1警告"
                BJ2_E(5) = "Maintenance1 Warn"
            End If
            If stringFromConfig(BigConfig_4800, 10, 10, True).Length > 0 Then
                BJ1_C(6) = stringFromConfig(BigConfig_4800, 10, 10, True) & "报警停机"
                BJ1_TW(6) = stringFromConfig(BigConfig_4800, 10, 10, True) & "報警停機"
                BJ1_E(6) = stringFromConfig(BigConfig_4800, 10, 10, True) & " Shutdown"
                BJ2_C(6) = stringFromConfig(BigConfig_4800, 10, 10, True) & "警告"
                BJ2_TW(6) = stringFromConfig(BigConfig_4800, 10, 10, True) & "警告"
                BJ2_E(6) = stringFromConfig(BigConfig_4800, 10, 10, True) & " Warning"
            Else
                BJ1_C(6) = "维护2报警停机"
                BJ1_TW(6) = "维护2报警停机"
                BJ1_E(6) = "Maintenance2 Shutdown"
                BJ2_C(6) = "维护2警告"
                BJ2_TW(6) = "維護2警告"
                BJ2_E(6) = "Maintenance2 Warn"
            End If
            If stringFromConfig(BigConfig_4800, 20, 10, True).Length > 0 Then
                BJ5_C(0) = stringFromConfig(BigConfig_4800, 20, 10, True) & "报警停机"
                BJ5_TW(0) = stringFromConfig(BigConfig_4800, 20, 10, True) & "報警停機"
                BJ5_E(0) = stringFromConfig(BigConfig_4800, 20, 10, True) & " Shutdown"
                BJ2_C(7) = stringFromConfig(BigConfig_4800, 20, 10, True) & "警告"
                BJ2_TW(7) = stringFromConfig(BigConfig_4800, 20, 10, True) & "警告"
                BJ2_E(7) = stringFromConfig(BigConfig_4800, 20, 10, True) & " Warning"
            Else
                BJ5_C(0) = "维护3报警停机"
                BJ5_TW(0) = "维护3报警停机"
                BJ5_E(0) = "Maintenance3 Shutdown"
                BJ2_C(7) = "维护3警告"
                BJ2_TW(7) = "維護3警告"
                BJ2_E(7) = "Maintenance3 Warn"
            End If

            '各级别报警记录
            GetAlarmStr(ShutDownList, RealTimeByteData.Item(1), 0, 7, BJ1_C, BJ1_TW, BJ1_E)
            ' The shutdown-class bytes 1, 5, 10, 12 and 14 each go to ShutDownList with the BJ
            ' table of the same number. GetAlarmStr gets the byte, the range 0 to 7 and the three
            ' language variants. These calls must come after the table rewrites above so that they
            ' see this tick's names.
            GetAlarmStr(ShutDownList, RealTimeByteData.Item(5), 0, 7, BJ5_C, BJ5_TW, BJ5_E)
            GetAlarmStr(ShutDownList, RealTimeByteData.Item(10), 0, 7, BJ10_C, BJ10_TW, BJ10_E)
            GetAlarmStr(ShutDownList, RealTimeByteData.Item(12), 0, 7, BJ12_C, BJ12_TW, BJ12_E)
            GetAlarmStr(ShutDownList, RealTimeByteData.Item(14), 0, 7, BJ14_C, BJ14_TW, BJ14_E)

            ' The warning-class bytes 2, 3, 4, 9, 11 and 13 feed AlarmList the same way. Of these
            ' tables, BJ3 is the only one this handler does not rewrite.
            GetAlarmStr(AlarmList, RealTimeByteData.Item(2), 0, 7, BJ2_C, BJ2_TW, BJ2_E)
            GetAlarmStr(AlarmList, RealTimeByteData.Item(3), 0, 7, BJ3_C, BJ3_TW, BJ3_E)
            GetAlarmStr(AlarmList, RealTimeByteData.Item(4), 0, 7, BJ4_C, BJ4_TW, BJ4_E)
            GetAlarmStr(AlarmList, RealTimeByteData.Item(9), 0, 7, BJ9_C, BJ9_TW, BJ9_E)
            GetAlarmStr(AlarmList, RealTimeByteData.Item(11), 0, 7, BJ11_C, BJ11_TW, BJ11_E)
            GetAlarmStr(AlarmList, RealTimeByteData.Item(13), 0, 7, BJ13_C, BJ13_TW, BJ13_E)


            ' An empty list hides both the header label and its box.
            If ShutDownList.Count = 0 Then
                Label43.Visible = False
                ListBox1.Visible = False
            Else
                Label43.Visible = True
                ListBox1.Visible = True
                ' The box is refilled only when the count differs or some entry text differs. An
                ' unchanged list is therefore left untouched between ticks and keeps its selection
                ' and scroll position.
                If ShutDownList.Count <> ListBox1.Items.Count Then
                    ListBox1.Items.Clear()
                    ListBox1.Items.AddRange(ShutDownList.ToArray)
                Else
                    For i = 0 To ShutDownList.Count - 1
                        ' Entries are compared in order. The first mismatch triggers one full
                        ' refill and ends the loop.
                        If ShutDownList.Item(i) <> ListBox1.Items(i).ToString Then
                            ListBox1.Items.Clear()
                            ListBox1.Items.AddRange(ShutDownList.ToArray)
                            Exit For
                        End If
                    Next

                End If

                ' The header shows LabelShutdown followed by the count, for example '(3)' for
                ' three entries.
                Label43.Text = LabelShutdown & "(" & CStr(ShutDownList.Count) & ")"
                ' Swapping the red and white colours on each tick makes the header blink, with one
                ' full cycle every two timer intervals.
                If Label43.BackColor = Color.Red Then
                    Label43.BackColor = Color.White
                    Label43.ForeColor = Color.Red
                Else
                    Label43.BackColor = Color.Red
                    Label43.ForeColor = Color.White
                End If
            End If
            ' The warning box follows the same hide, refill and blink rules as the shutdown box.
            If AlarmList.Count = 0 Then
                Label46.Visible = False
                ListBox4.Visible = False
            Else
                Label46.Visible = True
                ListBox4.Visible = True

                ' The box is refilled only on a count or text change, as for the shutdown box.
                If AlarmList.Count <> ListBox4.Items.Count Then
                    ListBox4.Items.Clear()
                    ListBox4.Items.AddRange(AlarmList.ToArray)
                Else
                    For i = 0 To AlarmList.Count - 1
                        If AlarmList.Item(i) <> ListBox4.Items(i).ToString Then
                            ListBox4.Items.Clear()
                            ListBox4.Items.AddRange(AlarmList.ToArray)
                            Exit For
                        End If
                    Next
                End If
                Label46.Text = LabelAlarm & "(" & CStr(AlarmList.Count) & ")"
                ' The warning header blinks between yellow and white, and its text stays black in
                ' both states.
                If Label46.BackColor = Color.Yellow Then
                    Label46.BackColor = Color.White
                    Label46.ForeColor = Color.Black
                Else
                    Label46.BackColor = Color.Yellow
                    Label46.ForeColor = Color.Black
                End If
            End If

            ' The indication box uses the same hide, refill and blink rules, with lime green as
            ' the blinking colour.
            If List指示.Count = 0 Then
                Label35.Visible = False
                ListBox5.Visible = False
            Else
                Label35.Visible = True
                ListBox5.Visible = True

                If List指示.Count <> ListBox5.Items.Count Then
                    ListBox5.Items.Clear()
                    ListBox5.Items.AddRange(List指示.ToArray)
                Else
                    For i = 0 To List指示.Count - 1
                        If List指示.Item(i) <> ListBox5.Items(i).ToString Then
                            ListBox5.Items.Clear()
                            ListBox5.Items.AddRange(List指示.ToArray)
                            Exit For
                        End If
                    Next
                End If
                Label35.Text = Label指示 & "(" & CStr(List指示.Count) & ")"
                If Label35.BackColor = Color.LimeGreen Then
                    Label35.BackColor = Color.White
                    Label35.ForeColor = Color.LimeGreen
                Else
                    Label35.BackColor = Color.LimeGreen
                    Label35.ForeColor = Color.White
                End If

            End If


            Label30.Visible = True
            ' Word 59 is a status code turned into text through GetLanString. For codes 0, 2, 8, 9
            ' and 14, only that text is shown.
            Select Case RealTimeData.Item(59)
                Case 0, 2, 8, 9, 14
                    Label30.Text = GetLanString(RealTimeData.Item(59), GensStatus_C, GensStatus_TW, GensStatus_E)
                Case Else
                    ' For any other code, a non-zero word 60 is appended after three spaces with
                    ' an 's' suffix, so 15 gives the status text followed by '   15s'. A zero
                    ' leaves the plain status text.
                    If RealTimeData.Item(60) <> 0 Then
                        Label30.Text = GetLanString(RealTimeData.Item(59), GensStatus_C, GensStatus_TW, GensStatus_E) & "   " & CStr(RealTimeData.Item(60)) & "s"
                    Else
                        Label30.Text = GetLanString(RealTimeData.Item(59), GensStatus_C, GensStatus_TW, GensStatus_E)
                    End If
            End Select


        End If


    End Sub
End Class
