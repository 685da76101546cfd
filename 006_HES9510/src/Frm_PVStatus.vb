' Drives a status form that shows sensor readings, active alarms and captions in the selected
' language, and turns button clicks into remote-control commands. On the alarm path, GetAlarmStr
' builds a 240-slot name table from sensor, input, expansion and PLC configuration, fills empty
' slots with built-in defaults for the current language, and then turns each set bit of the words
' RealTimeByteData(startID..endID) into one name. DisplayAlarm then shows that list in a label and
' list box pair. State is shared through module-level values: Language, the BigConfig_* objects,
' RealTimeByteData, ComCmd and RemoteContorlFlag.
Imports NorleNix.Common
Imports NorleNix
Imports System.Windows.Forms
Imports NorleNix.SharedFun
Imports HES9510.Mod_Enum_HES9510
Imports HES9510.Define_HES9510
Imports HES9510.Mod_WriteFont

Partial Public Class Frm_PVStatus
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fallback caption per sensor id, used by SetSensorInfo when the configured sensor name is
    ''' empty; it is indexed directly by id, so it must be filled and long enough before
    ''' SetSensorInfo runs.
    ''' </summary>
    Private Sensor As String()
    ''' <summary>
    ''' Designer-created controls; WithEvents lets the Handles clauses below attach their Click and
    ''' MouseEnter handlers.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label

    ''' <summary>
    ''' Appends one name to StrList for every set bit in the words startID..endID, in word order and
    ''' then bit order 0–15. The range may span at most 15 words, because the name table has 15*16 =
    ''' 240 slots. Entries already in StrList are kept, so callers pass a fresh or cleared list.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal startID As UShort, ByVal endID As UShort)
        ' Slots never assigned below stay Nothing, and Nothing = "" is True in VB. Every
        ' unassigned slot therefore receives a built-in default in the language pass further down.
        Dim FaultStr(240 - 1) As String
        Dim ID As Integer
        Dim i As Integer
        Dim TempStr As String

        ' The sensor group fills slots 32–51 (80-48 through 99-48). Each of the five config
        ' strings at indexes 39, 96, 145, 198 and 247 gives four entries, selected by
        ' GetUserDefineStr with item 0 to 3.
        TempStr = stringFromConfig(BigConfig_Sensor, 39, 10, True)
        FaultStr(80 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(81 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(82 - 48) = GetUserDefineStr(2, TempStr)
        FaultStr(83 - 48) = GetUserDefineStr(3, TempStr)

        TempStr = stringFromConfig(BigConfig_Sensor, 96, 10, True)
        FaultStr(84 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(85 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(86 - 48) = GetUserDefineStr(2, TempStr)
        FaultStr(87 - 48) = GetUserDefineStr(3, TempStr)

        TempStr = stringFromConfig(BigConfig_Sensor, 145, 10, True)
        FaultStr(88 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(89 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(90 - 48) = GetUserDefineStr(2, TempStr)
        FaultStr(91 - 48) = GetUserDefineStr(3, TempStr)

        TempStr = stringFromConfig(BigConfig_Sensor, 198, 10, True)
        FaultStr(92 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(93 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(94 - 48) = GetUserDefineStr(2, TempStr)
        FaultStr(95 - 48) = GetUserDefineStr(3, TempStr)

        TempStr = stringFromConfig(BigConfig_Sensor, 247, 10, True)
        FaultStr(96 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(97 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(98 - 48) = GetUserDefineStr(2, TempStr)
        FaultStr(99 - 48) = GetUserDefineStr(3, TempStr)

        ' Input names fill slots 80–89 directly, one config string per slot, with indexes stepping
        ' by 15 (5, 20, … 140).
        FaultStr(130 - 50) = stringFromConfig(BigConfig_Input, 5, 10, True)
        FaultStr(131 - 50) = stringFromConfig(BigConfig_Input, 20, 10, True)
        FaultStr(132 - 50) = stringFromConfig(BigConfig_Input, 35, 10, True)
        FaultStr(133 - 50) = stringFromConfig(BigConfig_Input, 50, 10, True)
        FaultStr(134 - 50) = stringFromConfig(BigConfig_Input, 65, 10, True)
        FaultStr(135 - 50) = stringFromConfig(BigConfig_Input, 80, 10, True)
        FaultStr(136 - 50) = stringFromConfig(BigConfig_Input, 95, 10, True)
        FaultStr(137 - 50) = stringFromConfig(BigConfig_Input, 110, 10, True)
        FaultStr(138 - 50) = stringFromConfig(BigConfig_Input, 125, 10, True)
        FaultStr(139 - 50) = stringFromConfig(BigConfig_Input, 140, 10, True)

        ' The BigConfig_EXPAIN8 group fills slots 145–168 (193-48 through 216-48). Eight config
        ' strings, with indexes stepping by 49 from 41 to 384, give three entries each through
        ' GetUserDefineStr items 0 to 2.
        TempStr = stringFromConfig(BigConfig_EXPAIN8, 41, 10, True)
        FaultStr(193 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(194 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(195 - 48) = GetUserDefineStr(2, TempStr)

        TempStr = stringFromConfig(BigConfig_EXPAIN8, 90, 10, True)
        FaultStr(196 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(197 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(198 - 48) = GetUserDefineStr(2, TempStr)

        TempStr = stringFromConfig(BigConfig_EXPAIN8, 139, 10, True)
        FaultStr(199 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(200 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(201 - 48) = GetUserDefineStr(2, TempStr)

        TempStr = stringFromConfig(BigConfig_EXPAIN8, 188, 10, True)
        FaultStr(202 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(203 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(204 - 48) = GetUserDefineStr(2, TempStr)

        TempStr = stringFromConfig(BigConfig_EXPAIN8, 237, 10, True)
        FaultStr(205 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(206 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(207 - 48) = GetUserDefineStr(2, TempStr)

        TempStr = stringFromConfig(BigConfig_EXPAIN8, 286, 10, True)
        FaultStr(208 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(209 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(210 - 48) = GetUserDefineStr(2, TempStr)

        TempStr = stringFromConfig(BigConfig_EXPAIN8, 335, 10, True)
        FaultStr(211 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(212 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(213 - 48) = GetUserDefineStr(2, TempStr)

        TempStr = stringFromConfig(BigConfig_EXPAIN8, 384, 10, True)
        FaultStr(214 - 48) = GetUserDefineStr(0, TempStr)
        FaultStr(215 - 48) = GetUserDefineStr(1, TempStr)
        FaultStr(216 - 48) = GetUserDefineStr(2, TempStr)
        'PLC
        For i = 0 To 19
            ' PLC function names fill slots 92–111. The source offset is 10 + 30*i, so i = 2 reads
            ' offset 70 with length 20. These slots do not overlap the sensor, input or expansion
            ' groups.
            FaultStr(92 + i) = stringFromConfig_PLC(10 + 30 * i, Mod_PLCReadWrite.PLC_Function_Data, 20)
        Next
        ' Any slot still empty gets the built-in default with the same index for the current
        ' language. Chinese and TChinese have their own tables, and every other Language value
        ' falls back to the English table. User-defined names therefore always win over defaults.
        If Language = _Language.Chinese Then
            For i = 0 To FaultStr.Length - 1
                If FaultStr(i) = "" Then
                    FaultStr(i) = ParaSet_HES9510.AlarmStr_C(i)
                End If
            Next
        ElseIf Language = _Language.TChinese Then
            For i = 0 To FaultStr.Length - 1
                If FaultStr(i) = "" Then
                    FaultStr(i) = ParaSet_HES9510.AlarmStr_TW(i)
                End If
            Next
        Else
            For i = 0 To FaultStr.Length - 1
                If FaultStr(i) = "" Then
                    FaultStr(i) = ParaSet_HES9510.AlarmStr_E(i)
                End If
            Next
        End If

        ' Bit i of word ID maps to slot (ID - startID)*16 + i. Example: with startID = 100, bit 3
        ' of word 102 gives slot 2*16 + 3 = 35, which is 83-48, the fourth name taken from the
        ' sensor string at index 39.
        For ID = startID To endID
            For i = 0 To 15
                If BitUshortN(RealTimeByteData(ID), CUShort(i)) Then
                    StrList.Add(FaultStr((ID - startID) * 16 + i))
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Shows ListAlarm in listboxAlarm and a caption with the count on lblAlarm. With an empty
    ''' list, both controls are hidden and their contents are left as they were.
    ''' </summary>
    Private Sub DisplayAlarm(ByRef ListAlarm As List(Of String), ByRef lblAlarm As Label, ByRef listboxAlarm As ListBox, ByVal lblStr As String, ByVal colorAlarm As Color)
        Dim i As Integer
        If ListAlarm.Count = 0 Then
            lblAlarm.Visible = False
            listboxAlarm.Visible = False
        Else
            lblAlarm.Visible = True
            listboxAlarm.Visible = True
            ' The list box is rebuilt only when the count differs or some item text differs.
            ' Repeated calls with an unchanged alarm list therefore do not clear the box, which
            ' would reset its selection and scroll position.
            If ListAlarm.Count <> listboxAlarm.Items.Count Then
                listboxAlarm.Items.Clear()
                listboxAlarm.Items.AddRange(ListAlarm.ToArray)
            Else
                For i = 0 To ListAlarm.Count - 1
                    If ListAlarm(i) <> listboxAlarm.Items(i).ToString Then
                        listboxAlarm.Items.Clear()
                        listboxAlarm.Items.AddRange(ListAlarm.ToArray)
                        Exit For
                    End If
                Next
            End If
            ' Example: lblStr "Shutdown" with three alarms gives "Shutdown(3)".
            lblAlarm.Text = lblStr & "(" & ListAlarm.Count & ")"
            ' Each call flips the background between colorAlarm and white, so calling this
            ' repeatedly with alarms present makes the label blink. In the white phase the text
            ' takes colorAlarm, and in the colored phase the text is white. The exception is
            ' Label46, which keeps black text in both phases.
            If lblAlarm.BackColor = colorAlarm Then
                lblAlarm.BackColor = Color.White
                If lblAlarm Is Label46 Then
                    lblAlarm.ForeColor = Color.Black
                Else
                    lblAlarm.ForeColor = colorAlarm
                End If
            Else
                lblAlarm.BackColor = colorAlarm
                If lblAlarm Is Label46 Then
                    lblAlarm.ForeColor = Color.Black
                Else
                    lblAlarm.ForeColor = Color.White
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Gives the PictureBox that raised the event a translucent background: alpha 100 of 255 over
    ''' the RGB value 172, 0, 247.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim sen As PictureBox
        sen = CType(sender, PictureBox)
        sen.BackColor = Color.FromArgb(100, 172, 0, 247)
    End Sub
    ''' <summary>
    ''' Sets every group box and label caption for the current Language value. Chinese and TChinese
    ''' have their own branches, and any other value gets English. A control added to the form needs
    ''' a line in all three branches, or it keeps its designer text in the missing languages.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.Chinese Then
            GroupBox2.Text = "传感器信息"
            Label47.Text = "可编程传感器1"
            Label45.Text = "可编程传感器2"
            Label1.Text = "可编程传感器3"
            Label2.Text = "可编程传感器4"
            Label9.Text = "可编程传感器5"
            GroupBox4.Text = "电源电压"
            GroupBox3.Text = "模块"
            Label76.Text = "MSC ID"
            Label74.Text = "优先级"
            Label75.Text = "总数"
            GroupBox1.Text = "状态及延时"
            Label122.Text = "PV工作状态"
            Label35.Text = "母排状态"
            Label140.Text = "远程开机状态"
            Label123.Text = "NE开关状态"
            Label49.Text = "BMS工作状态"
            Label52.Text = "变流器状态"
            GroupBox6.Text = "用户累计A"
            Label41.Text = "运行时间"
            Label34.Text = "开机次数"
            Label30.Text = "累计电能"
            GroupBox5.Text = "用户累计B"
            Label65.Text = "运行时间"
            Label64.Text = "开机次数"
            Label25.Text = "累计电能"
            GroupBox17.Text = "输入口"
            Label56.Text = "输入口1"
            Label66.Text = "输入口2"
            Label55.Text = "输入口3"
            Label54.Text = "输入口4"
            Label53.Text = "输入口5"
            Label11.Text = "输入口6"
            Label37.Text = "输入口7"
            Label32.Text = "输入口8"
            Label63.Text = "输入口9"
            Label73.Text = "输入口10"
            GroupBox16.Text = "输出口"
            Label42.Text = "输出口1"
            Label21.Text = "输出口2"
            Label22.Text = "输出口3"
            Label23.Text = "输出口4"
            Label38.Text = "输出口5"
            Label39.Text = "输出口6"
            Label67.Text = "输出口7"
            Label68.Text = "输出口8"
            Label78.Text = "输出口9"
            Label77.Text = "输出口10"
            GroupBox7.Text = "状态"
            Label84.Text = "系统在停机模式"
            Label85.Text = "系统在手动模式"
            Label5.Text = "系统在自动模式"
            Label6.Text = "母排正常"
            Label62.Text = "母排无"
            Label16.Text = "PV正常"
            Label7.Text = "PV合闸"
            Label8.Text = "公共报警灯"
            Label19.Text = "运行状态"
            GroupBox9.Text = "模块信息"
            Label117.Text = "模块日期"
            Label119.Text = "模块时间"
            Label12.Text = "软件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "发布日期"
            GroupBox10.Text = "累计电能"
            GroupBox8.Text = "累计开机"
            Label93.Text = "时间"
            Label94.Text = "次数"
            GroupBox13.Text = "报警"
            Label43.Text = "停机报警"
            Label46.Text = "警告报警"
            Label29.Text = "跳闸停机报警"
            Label27.Text = "跳闸报警"
            Label28.Text = "安全跳闸停机"
            Label17.Text = "安全跳闸"
            Label18.Text = "闭锁"
        ElseIf Language = _Language.TChinese Then
            GroupBox2.Text = "傳感器信息"
            Label47.Text = "可編程傳感器1"
            Label45.Text = "可編程傳感器2"
            Label1.Text = "可編程傳感器3"
            Label2.Text = "可編程傳感器4"
            Label9.Text = "可編程傳感器5"
            GroupBox4.Text = "電源電壓"
            GroupBox3.Text = "模塊"
            Label76.Text = "MSC ID"
            Label74.Text = "優先級"
            Label75.Text = "總數"
            GroupBox1.Text = "狀態及延時"
            Label122.Text = "PV工作狀態"
            Label35.Text = "母排狀態"
            Label140.Text = "遠程開機狀態"
            Label123.Text = "NE開機狀態"
            Label49.Text = "BMS工作狀態"
            Label52.Text = "變流器狀態"
            GroupBox6.Text = "用戶累計A"
            Label41.Text = "運行時間"
            Label34.Text = "開機次數"
            Label30.Text = "累計電能"
            GroupBox5.Text = "用戶累計B"
            Label65.Text = "運行時間"
            Label64.Text = "開機次數"
            Label25.Text = "累計電能"
            GroupBox17.Text = "輸入口"
            Label56.Text = "輸入口1"
            Label66.Text = "輸入口2"
            Label55.Text = "輸入口3"
            Label54.Text = "輸入口4"
            Label53.Text = "輸入口5"
            Label11.Text = "輸入口6"
            Label37.Text = "輸入口7"
            Label32.Text = "輸入口8"
            Label63.Text = "輸入口9"
            Label73.Text = "輸入口10"
            GroupBox16.Text = "輸出口"
            Label42.Text = "輸出口1"
            Label21.Text = "輸出口2"
            Label22.Text = "輸出口3"
            Label23.Text = "輸出口4"
            Label38.Text = "輸出口5"
            Label39.Text = "輸出口6"
            Label67.Text = "輸出口7"
            Label68.Text = "輸出口8"
            Label78.Text = "輸出口9"
            Label77.Text = "輸出口10"
            GroupBox7.Text = "狀態"
            Label84.Text = "系統在停機模式"
            Label85.Text = "系統在手動模式"
            Label5.Text = "系統在自動模式"
            Label6.Text = "母排正常"
            Label62.Text = "母排無"
            Label16.Text = "PV正常"
            Label7.Text = "PV合閘"
            Label8.Text = "公共報警燈"
            Label19.Text = "運行狀態"
            GroupBox9.Text = "模塊信息"
            Label117.Text = "模塊日期"
            Label119.Text = "模塊時間"
            Label12.Text = "軟件版本"
            Label13.Text = "硬件版本"
            Label14.Text = "發佈日期"
            GroupBox10.Text = "累計電能"
            GroupBox8.Text = "累計開機"
            Label93.Text = "時間"
            Label94.Text = "次數"
            GroupBox13.Text = "報警"
            Label43.Text = "停機報警"
            Label46.Text = "警告報警"
            Label29.Text = "跳閘停機報警"
            Label27.Text = "跳閘報警"
            Label28.Text = "安全跳閘停機"
            Label17.Text = "安全跳閘"
            Label18.Text = "閉鎖"
        Else
            GroupBox2.Text = "Flex. Sensor"
            Label47.Text = "Flex. Sensor 1"
            Label45.Text = "Flex. Sensor 2"
            Label1.Text = "Flex. Sensor 3"
            Label2.Text = "Flex. Sensor 4"
            Label9.Text = "Flex. Sensor 5"
            GroupBox4.Text = "Battery Voltage"
            GroupBox3.Text = "Module"
            Label76.Text = "MSC ID"
            Label74.Text = "Priority"
            Label75.Text = "Module Count"
            GroupBox1.Text = "Status and Delay"
            Label122.Text = "PV Status"
            Label35.Text = "Bus Status"
            Label140.Text = "Remote Start"
            Label123.Text = "NE Status"
            Label49.Text = "BMS Status"
            Label52.Text = "Converter Status"
            GroupBox6.Text = "Total A"
            Label41.Text = "Run Time"
            Label34.Text = "Starts"
            Label30.Text = "Total Energy"
            GroupBox5.Text = "Total B"
            Label65.Text = "Run Time"
            Label64.Text = "Starts"
            Label25.Text = "Total Energy"
            GroupBox17.Text = "Digital Input Status"
            Label56.Text = "Input 1"
            Label66.Text = "Input 2"
            Label55.Text = "Input 3"
            Label54.Text = "Input 4"
            Label53.Text = "Input 5"
            Label11.Text = "Input 6"
            Label37.Text = "Input 7"
            Label32.Text = "Input 8"
            Label63.Text = "Input 9"
            Label73.Text = "Input 10"
            GroupBox16.Text = "Output Status"
            Label42.Text = "Output 1"
            Label21.Text = "Output 2"
            Label22.Text = "Output 3"
            Label23.Text = "Output 4"
            Label38.Text = "Output 5"
            Label39.Text = "Output 6"
            Label67.Text = "Output 7"
            Label68.Text = "Output 8"
            Label78.Text = "Output 9"
            Label77.Text = "Output 10"
            GroupBox7.Text = "Status"
            Label84.Text = "System In Stop Mode"
            Label85.Text = "System In Manual Mode"
            Label5.Text = "System In Auto Mode"
            Label6.Text = "Bus Normal"
            Label62.Text = "Bus Inactive"
            Label16.Text = "PV Normal"
            Label7.Text = "PV Close"
            Label8.Text = "Common Alarm"
            Label19.Text = "Run Status"
            GroupBox9.Text = "Module Info"
            Label117.Text = "Module Date"
            Label119.Text = "Module Time"
            Label12.Text = "Software Version"
            Label13.Text = "Hardware Version"
            Label14.Text = "Issue Date"
            GroupBox10.Text = "Accumulation"
            GroupBox8.Text = "Accumulated Run"
            Label93.Text = "Time"
            Label94.Text = "Starts"
            GroupBox13.Text = "Alarms"
            Label43.Text = "Shutdown"
            Label46.Text = "Warn"
            Label29.Text = "Trip and Stop"
            Label27.Text = "Trip"
            Label28.Text = "Safety Stop"
            Label17.Text = "Safety Trip"
            Label18.Text = "Block"

        End If
    End Sub
    ''' <summary>
    ''' Centers Panel1 horizontally while the form is wider than the panel, and pins it 10 pixels
    ''' from the left otherwise. Example: a form Width of 1200 with a panel Width of 1000 gives Left
    ''' = 100. The "/" yields a Double, which VB rounds to even when assigning it to the Integer
    ''' Left, so 100.5 becomes 100.
    ''' </summary>
    Private Sub Frm_GenStatus_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Width > Panel1.Width Then
            Panel1.Left = (Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all twenty buttons and chooses the command by the control's Name string.
    ''' Renaming a button in the designer makes its case silently stop matching. Buttons come in
    ''' pairs that send the same ComCmd.RemoteControl code: 1/2, 3/4, 5/6, 7/8, 9/10 and 11/12 send
    ''' 21 to 26, 13/17 sends 27, 14/18 sends 28, 15/19 sends 30 and 16/20 sends 29.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button12.Click, Button10.Click, Button8.Click, Button6.Click, Button4.Click, Button2.Click, Button11.Click, Button9.Click, Button7.Click, Button5.Click, Button3.Click, Button1.Click, Button18.Click, Button17.Click, Button14.Click, Button13.Click, Button15.Click, Button16.Click, Button19.Click, Button20.Click
        Dim bt As Button
        ' Assigning Object to Button without a cast compiles only with Option Strict Off, and it
        ' would throw if a non-Button control were ever wired to this handler.
        bt = sender
        bt.Cursor = Cursors.Hand
        Dim Name As String
        Name = bt.Name
        Select Case Name
            Case "Button1"
                ComCmd.RemoteControl = 21
            Case "Button2"
                ' The second button of each pair also clears RemoteContorlFlag before setting the
                ' code; the first button leaves the flag as it is.
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 21
            Case "Button3"
                ComCmd.RemoteControl = 22
            Case "Button4"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 22
            Case "Button5"
                ComCmd.RemoteControl = 23
            Case "Button6"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 23
            Case "Button7"
                ComCmd.RemoteControl = 24
            Case "Button8"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 24
            Case "Button9"
                ComCmd.RemoteControl = 25
            Case "Button10"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 25
            Case "Button11"
                ComCmd.RemoteControl = 26
            Case "Button12"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 26
            Case "Button13"
                ComCmd.RemoteControl = 27
            Case "Button17"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 27
            Case "Button14"
                ComCmd.RemoteControl = 28
            Case "Button18"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 28
            Case "Button15"
                ComCmd.RemoteControl = 30
            Case "Button19"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 30
            Case "Button16"
                ComCmd.RemoteControl = 29
            Case "Button20"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = 29

        End Select
    End Sub
    ''' <summary>
    ''' Whenever the pointer enters the form or Panel1, keyboard focus moves to CheckBox1.
    ''' </summary>
    Private Sub Panel1_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseEnter, Panel1.MouseEnter
        CheckBox1.Focus()
    End Sub

    ''' <summary>
    ''' Fills one sensor row. lblStr gets the sensor's caption and lblValue gets its formatted
    ''' reading. If the CureType setting is 0, both labels are greyed out and the value shows
    ''' dashes. If the SensorType setting is 0, the caption stays active but the value shows dashes.
    ''' Otherwise SensorType 1 to 5 chooses the formatter.
    ''' </summary>
    Private Sub SetSensorInfo(ByVal id As Integer, ByVal SensorType As Config_Sensor, ByVal CureType As Config_Sensor, ByVal SensorValue As UShort, ByRef lblStr As Label, ByRef lblValue As Label, ByVal ZiStr1 As Mod_Enum_HES9510.Config_Sensor)
        If BigConfig_Sensor.ConfigList(CureType).ModValue = 0 Then
            lblStr.Enabled = False
            lblValue.Text = "- - -"
            lblValue.Enabled = False
        ElseIf BigConfig_Sensor.ConfigList(SensorType).ModValue = 0 Then
            lblStr.Enabled = True
            lblValue.Text = "- - -"
            lblValue.Enabled = False
        Else
            ' Types 1 to 5 use GetTempValue, GetPressValue, GetLevelValue, or GetMonitorValue with
            ' a "%" or "°" suffix. Any other SensorType value leaves lblValue's text and Enabled
            ' state as they were before the call.
            If BigConfig_Sensor.ConfigList(SensorType).ModValue = 1 Then
                lblStr.Enabled = True
                lblValue.Enabled = True
                lblValue.Text = GetTempValue(SensorValue, 0)
            ElseIf BigConfig_Sensor.ConfigList(SensorType).ModValue = 2 Then
                lblStr.Enabled = True
                lblValue.Enabled = True
                lblValue.Text = GetPressValue(SensorValue, 0, False, -1)
            ElseIf BigConfig_Sensor.ConfigList(SensorType).ModValue = 3 Then
                lblStr.Enabled = True
                lblValue.Enabled = True
                lblValue.Text = GetLevelValue(SensorValue)
            ElseIf BigConfig_Sensor.ConfigList(SensorType).ModValue = 4 Then
                lblStr.Enabled = True
                lblValue.Enabled = True
                lblValue.Text = GetMonitorValue(SensorValue, 1, False) & "%"
            ElseIf BigConfig_Sensor.ConfigList(SensorType).ModValue = 5 Then
                lblStr.Enabled = True
                lblValue.Enabled = True
                lblValue.Text = GetMonitorValue(SensorValue, 1, False) & "°"
            End If
        End If
        Dim TempStr As String
        ' The caption is the configured sensor name at index ZiStr1, or Sensor(id) when that name
        ' is empty. IIf evaluates both arguments, so Sensor(id) is read even when a configured
        ' name exists, and Sensor must therefore be non-null with id in range on every call.
        TempStr = stringFromConfig(BigConfig_Sensor, ZiStr1, 10, False)
        lblStr.Text = IIf(TempStr = "", Sensor(id), TempStr)
    End Sub

    ''' <summary>
    ''' Four named integer values, 0 to 3, kept private to this form.
    ''' </summary>
    Private Enum JoinStr As Integer
        开路 = 0
        高 = 1
        低 = 2
        错误 = 3
    End Enum
End Class
