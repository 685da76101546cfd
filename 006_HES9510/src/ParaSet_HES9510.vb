Module ParaSet_HES9510

    ''' <summary>
    ''' Names the eight action codes 0 to 7 in declaration order, so CInt(_Action.跳闸) is 5. Each
    ''' member's position must stay in step with the eight entries of Action_* and ActionStr_*.
    ''' Inserting a member anywhere but the end shifts every later code and misaligns it with its
    ''' text.
    ''' </summary>
    Public Enum _Action  '动作
        无
        警告
        闭锁
        安全跳闸
        安全跳闸停机
        跳闸
        跳闸停机
        报警停机
    End Enum
    ''' <summary>
    ''' Simplified Chinese text for _Action, one entry per enum member in the same order, so
    ''' Action_C(_Action.安全跳闸) gives the entry at index 3. Compared with ActionStr_C below, indices
    ''' 5 and 6 here give the bare action without the trailing 报警.
    ''' </summary>
    Public Action_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸", "跳闸停机", "报警停机"}
    ''' <summary>
    ''' Traditional Chinese counterpart of Action_C, holding the same eight positions in the same
    ''' order.
    ''' </summary>
    Public Action_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘", "跳閘停機", "報警停機"}
    ''' <summary>
    ''' English counterpart of Action_C. The index, not the wording, is what lines up with _Action,
    ''' so short labels such as Safety Stop at 4 and Shutdown at 7 stand for the longer Chinese
    ''' actions at the same positions.
    ''' </summary>
    Public Action_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}

    ''' <summary>
    ''' A second action list with the same eight positions as _Action. Only indices 5 and 6 differ
    ''' from Action_C, where 报警 is added to trip and to trip-and-stop. This gives alarm-worded text
    ''' for those two codes and the same text as Action_C for the other six.
    ''' </summary>
    Public ActionStr_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸报警", "跳闸停机报警", "报警停机"}
    ''' <summary>
    ''' Traditional Chinese alarm-worded list with the same difference from Action_TW at indices 5
    ''' and 6.
    ''' </summary>
    Public ActionStr_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘報警", "跳閘停機報警", "報警停機"}
    ''' <summary>
    ''' English alarm-worded list whose eight entries are identical to Action_E, so in English both
    ''' lists give the same text for every code.
    ''' </summary>
    Public ActionStr_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}


    ''' <summary>
    ''' Each entry starts with its own index and a colon, so the text shows the raw code. Index 0
    ''' disables the port, and indices 1 and 2 name the two RS485 ports.
    ''' </summary>
    Public Comm_Port_C() As String = {"0:不使能", "1:RS485(1)", "2:RS485(2)"}
    Public Comm_Port_TW() As String = {"0:不使能", "1:RS485(1)", "2:RS485(2)"}
    Public Comm_Port_E() As String = {"0:Disable", "1:RS485(1)", "2:RS485(2)"}

    ''' <summary>
    ''' Three control modes, indexed stop 0, manual 1, auto 2. The same three modes appear in the
    ''' Output_10 and Output_20_C lists at codes 230, 231 and 233, with 232 reserved between manual
    ''' and auto. So a plain offset from these indices gives 230 and 231 correctly but 232 instead
    ''' of 233 for auto.
    ''' </summary>
    Public SDModule_C() As String = {"停机模式", "手动模式", "自动模式"}
    Public SDModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Three choices indexed 0 to 2: simplified Chinese, English and other.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其他"}
    Public Language_TW() As String = {"簡體中文", "英文", "其他"}
    Public Language_E() As String = {"Chinese", "English", "Other"}    '语言

    ''' <summary>
    ''' Wiring systems in order: 0 three-phase four-wire, 1 three-phase three-wire, 2 two-phase
    ''' three-wire, 3 single-phase. The bracketed code inside each entry keeps the meaning readable
    ''' whichever language array is shown.
    ''' </summary>
    Public MainsType_C() As String = {"3相4线(3P4W)", "3相3线(3P3W)", "2相3线(2P3W)", "单相(1P2W)"}
    Public MainsType_TW() As String = {"3相4綫(3P4W)", "3相3綫(3P3W)", "2相3綫(2P3W)", "單相(1P2W)"}
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}

    ''' <summary>
    ''' Two mains options: index 0 keeps the AMF abbreviation in every language, and index 1 is
    ''' display only.
    ''' </summary>
    Public MainsOption_C() As String = {"AMF", "仅显示"}
    Public MainsOption_TW() As String = {"AMF", "僅顯示"}
    Public MainsOption_E() As String = {"AMF", "Display only"}

    ''' <summary>
    ''' Index 0 means check and index 1 means no check, so the active choice is at 0. Enable_*
    ''' further down puts Disable at 0, so a Boolean cannot be turned into an index the same way for
    ''' both lists.
    ''' </summary>
    Public GensOption_C() As String = {"检测", "不检测"}
    Public GensOption_TW() As String = {"檢測", "不檢測"}
    Public GensOption_E() As String = {"Check", "No Check"}


    ''' <summary>
    ''' Index 0 is a definite time delay and index 1 an inverse definite minimum time delay; the
    ''' English entry at 1 spells out the IDMT abbreviation.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}


    ''' <summary>
    ''' Three display themes: index 0 default, 1 OEM plant, 2 end user.
    ''' </summary>
    Public UserPageSelect_C() As String = {"默认主题", "OEM工厂主题", "终端用户主题"}
    Public UserPageSelect_TW() As String = {"默認主題", "OEM工廠主題", "終端用戶主題"}
    Public UserPageSelect_E() As String = {"Default Theme", "OEM Plant Theme", "Terminal Users Theme"}
    '报警器的使用（新插件）
    Public ActionType_C() As String = {"警告", "报警停机"}
    ''' <summary>
    ''' Together with ActionType_C and ActionType_E this is a two-value list: 0 warning, 1 shutdown.
    ''' The same two actions sit at indices 1 and 7 of Action_*, so an ActionType index is not an
    ''' _Action value and must be translated before it is compared with one.
    ''' </summary>
    Public ActionType_TW() As String = {"警告", "報警停機"}
    Public ActionType_E() As String = {"Warning", "Shutdown"}

    ''' <summary>
    ''' Index 0 is the temperature sensor, and indices 1 and 2 are programmable sensors 1 and 2.
    ''' </summary>
    Public AssociatedSensor_C() As String = {"温度传感器", "可编程传感器1", "可编程传感器2"}
    Public AssociatedSensor_TW() As String = {"溫度傳感器", "可編程傳感器1", "可編程傳感器2"}
    Public AssociatedSensor_E() As String = {"Temperature Sensor", "Flexible Sensor 1", "Flexible Sensor 2"}
    '新能源控制
    Public PVState_C() As String = {"待机", "预热延时", "燃油输出", "正在开机", "开机间隔", "开机等待", "开机失败", "高速暖机", "准备带载", "正常运行", "停机散热", "停机怠速", "正在停机", "停机等待", "停机失败", "停稳后延时"}
    ''' <summary>
    ''' Together with PVState_C and PVState_E, these are sixteen run states numbered 0 to 15 in the
    ''' order of a start and stop cycle. Rest is 0, start steps are 1 to 8 with start failure at 6,
    ''' normal running is 9, stop steps are 10 to 14 with stop failure at 14, and the after-stop
    ''' delay is 15.
    ''' </summary>
    Public PVState_TW() As String = {"待機", "預熱延時", "燃油輸出", "正在開機", "開機間隔", "開機等待", "開機失敗", "高速暖機", "準備帶載", "正常運行", "停機散熱", "停機怠速", "正在停機", "停機等待", "停機失敗", "停穩後延時"}
    ''' <summary>
    ''' English labels keep the same sixteen positions; for example, index 9 is Normal Running and
    ''' index 14 is Failed To Stop.
    ''' </summary>
    Public PVState_E() As String = {"At Rest", "Pre-heating", "Fuel On", "Starting", "Start Rest", "Wait For Start", "Failed To Start", "Warming Up", "Waiting For Load", "Normal Running", "Cooling Down", "Stop Idle", "Stoping", "Wait For Stop", "Failed To Stop", "After Stop"}
    ''' <summary>
    ''' Thirteen breaker transfer states, numbered 0 to 12. The three settled positions come first:
    ''' 0 PV open, 1 bus closed, 2 PV closed. Delays follow at 3 to 6 and waits at 7 to 9. The list
    ''' ends with 10 switching normal, 11 before closing and 12 soft unload.
    ''' </summary>
    Public ATSState_C() As String = {"PV分闸", "母排合闸", "PV合闸", "分闸延时", "开关转换延时", "母排合闸延时", "PV合闸延时", "等待分闸", "等待PV合闸", "等待母排合闸", "合/分闸正常", "合闸准备", "软卸载"}
    Public ATSState_TW() As String = {"PV分閘", "母排合閘", "PV合閘", "分閘延時", "開關轉換延時", "母排合閘延時", "PV合閘延時", "等待分閘", "等待PV合閘", "等待母排合閘", "合/分閘正常", "合閘準備", "軟卸載"}
    ''' <summary>
    ''' English entries 1 and 5 end with a space, so any comparison on text rather than index has to
    ''' include that trailing space.
    ''' </summary>
    Public ATSState_E() As String = {"PV Breaker Opened", "Bus Breaker Closed ", "PV Breaker Closed", "Breaker Opening", "Transfer Rest", "Bus Closing ", "PV Closing", "Wait For Breaker Open", "Wait PV Close", "Wait Bus Close", "Switch OK", "Before Closing", "Ramp Unload"}
    '新能源合并
    Public NEState_C() As String = {"等待新能源合闸", "新能源合闸延时", "等待新能源合闸输入", "新能源已合闸", "等待新能源分闸", "新能源分闸延时", "等待新能源分闸输入", "新能源已分闸"}
    ''' <summary>
    ''' Eight breaker states for the new-energy side: closing takes 0 to 3 and opening takes 4 to 7.
    ''' Each half runs in the order wait, delay, wait for the status input, done.
    ''' </summary>
    Public NEState_TW() As String = {"等待新能源合閘", "新能源合閘延時", "等待新能源合閘輸入", "新能源已合閘", "等待新能源分閘", "新能源分閘延時", "等待新能源分閘輸入", "新能源已分閘"}
    ''' <summary>
    ''' English indices 0 and 2 hold the same text, while the Chinese entries differ (2 waits for
    ''' the closed-status input). In English, only the index tells these two states apart.
    ''' </summary>
    Public NEState_E() As String = {"Wait For NE Closed", "Closing NE", "Wait For NE Closed", "NE Closed", "Wait For NE Open", "Opening NE", "Wait For NE Opened", "NE Opened"}

    ''' <summary>
    ''' Index 0 is none, 1 the start delay and 2 the stop delay. The English entry at 0 reads
    ''' Invalid for the same none state.
    ''' </summary>
    Public RemoteState_C() As String = {"无", "开机延时", "停机延时"}
    Public RemoteState_TW() As String = {"無", "開機延時", "停機延時"}
    Public RemoteState_E() As String = {"Invalid", "Start Delay", "Return Delay"}

    ''' <summary>
    ''' Four bus states: 0 normal, 1 normal delay, 2 abnormal, 3 abnormal delay. Even indices are
    ''' settled states, and each odd index is the delay timing toward the state before it.
    ''' </summary>
    Public BusState_C() As String = {"母排正常", "母排正常延时", "母排异常", "母排异常延时"}
    Public BusState_TW() As String = {"母排正常", "母排正常延時", "母排異常", "母排異常延時"}
    Public BusState_E() As String = {"Bus OK", "Normal Delay", "Bus Abnormal", "Abnormal Delay"}

    ''' <summary>
    ''' Sensor signal type, with each entry led by its index: 0 resistance, 1 current, 2 voltage.
    ''' The user curves 01 to 03 in the Temperature, Pressure, Level, GLBSQ and JD lists follow the
    ''' same order one code higher. So current type 1 lines up with the 4-20mA curve at 02, and
    ''' voltage type 2 with the 0-5V curve at 03.
    ''' </summary>
    Public Sensor_Out_Type_C() As String = {"0 电阻型", "1 电流型", "2 电压型"}
    Public Sensor_Out_Type_TW() As String = {"0 電阻型", "1 電流型", "2 電壓型"}
    Public Sensor_Out_Type_E() As String = {"0 Resistance", "1 Current", "2 Voltage"}

    ''' <summary>
    ''' Index 0 is not used, followed by 1 temperature, 2 pressure, 3 level, 4 power transmitter and
    ''' 5 angle. Indices 1 to 5 follow the order of the curve lists Temperature, Pressure, Level,
    ''' GLBSQ and JD further down.
    ''' </summary>
    Public Sensor_Type_C() As String = {"不使用", "温度传感器", "压力传感器", "液位传感器", "功率变送器", "角度传感器"}
    Public Sensor_Type_TW() As String = {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器", "功率變送器", "角度傳感器"}
    Public Sensor_Type_E() As String = {"None", "Temp Sensor", "Pressure Sensor", "Level Sensor", "Power Transmitter", "Angle Sensor"}


    ''' <summary>
    ''' In Action_* none is index 0, but here none comes last: 0 warning, 1 shutdown, 2 none. An
    ''' index of zero therefore means warning in this list.
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无"}
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無"}
    Public Sensor_Action_E() As String = {"Warning", "Shutdown", "None"}

    ''' <summary>
    ''' Input polarity: 0 is active when the contact closes, 1 is active when it opens.
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}

    ''' <summary>
    ''' When an input is acted on: 0 from normal running, 1 from the start, 2 always, 3 never.
    ''' </summary>
    Public InputRanage_C() As String = {"正常运行", "开机开始", "一直有效", "无效"}
    Public InputRanage_TW() As String = {"正常運行", "開機開始", "一直有效", "無效"}
    Public InputRanage_E() As String = {"From Running", "From Start", "Always", "Never"}


    ''' <summary>
    ''' High temperature stop choice: 0 stops at once, 1 stops after the cooling-down period.
    ''' </summary>
    Public HighTempSD_Action_C() As String = {"立即停机", "散热停机"}
    Public HighTempSD_Action_TW() As String = {"立即停機", "散熱停機"}
    Public HighTempSD_Action_E() As String = {"Immediate Stop", "Cooling Down"}

    ''' <summary>
    ''' Relay output sense: 0 normally open, 1 normally closed. The English entries shorten these to
    ''' Open and Close.
    ''' </summary>
    Public OutputType_C() As String = {"常开输出", "常闭输出"}
    Public OutputType_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputType_E() As String = {"Open", "Close"}

    ''' <summary>
    ''' Index 0 closes the contact while the condition is inactive and 1 closes it while active.
    ''' English reduces these to Invalid and Valid.
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    Public Av_TW() As String = {"無效時閉合", "有效時閉合"}
    Public Av_E() As String = {"Invalid", "Valid"}


    ''' <summary>
    ''' Index 0 is off load and 1 is on load.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}

    ''' <summary>
    ''' Index 0 is running time and 1 is a calendar date. These arrays are declared in the order C,
    ''' E, TW, which has no effect on their contents or positions.
    ''' </summary>
    Public TimeType_C() As String = {"运行时间", "日期"}
    Public TimeType_E() As String = {"Running Time", "Date"}
    Public TimeType_TW() As String = {"運行時間", "日期"}

    ''' <summary>
    ''' Three maintenance actions: 0 warning, 1 shutdown, 2 trip and stop. These are the actions at
    ''' indices 1, 7 and 6 of Action_*, so this index is not an _Action value either.
    ''' </summary>
    Public Maintenance_Action_C() As String = {"警告", "报警停机", "跳闸停机"}
    Public Maintenance_Action_TW() As String = {"警告", "報警停機", "跳閘停機"}
    Public Maintenance_Action_E() As String = {"Warning", "Shutdown", "Trip And Stop"}

    ''' <summary>
    ''' Four actions: 0 warning, 1 shutdown, 2 trip and stop, 3 trip without stop. The English
    ''' entries label indices 2 and 3 as ELE Trip and Trip.
    ''' </summary>
    Public Load_Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机"}
    Public Load_Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機"}
    Public Load_Action_E() As String = {"Warning", "Shutdown", "ELE Trip", "Trip"}

    ''' <summary>
    ''' Index 0 is the standby unit that obeys and 1 is the master.
    ''' </summary>
    Public Master_Obey_C() As String = {"备机", "主机"}
    Public Master_Obey_TW() As String = {"備機", "主機"}
    Public Master_Obey_E() As String = {"Obey", "Master"}

    '反相序、三相电压不平衡
    Public Action_AsyCheck_C() As String = {"无", "警告"}
    ''' <summary>
    ''' Together with Action_AsyCheck_C and Action_AsyCheck_E, this is a two-value action list for
    ''' the reverse-sequence and unbalance checks: 0 none, 1 warning. Both entries match the first
    ''' two of Action_*, so here the index does equal an _Action value.
    ''' </summary>
    Public Action_AsyCheck_TW() As String = {"無", "警告"}
    Public Action_AsyCheck_E() As String = {"None", "Warning"}
    '逆功率检测
    Public Action_ModelLess_C() As String = {"无", "警告", "跳闸不停机"}
    ''' <summary>
    ''' Three values for the reverse-power check: 0 none, 1 warning, 2 trip without stop. Only 0 and
    ''' 1 coincide with _Action. Index 2 is not _Action.跳闸, which is 5.
    ''' </summary>
    Public Action_ModelLess_TW() As String = {"無", "警告", "跳闸不停机"}
    Public Action_ModelLess_E() As String = {"None", "Warning", "Trip"}

    ''' <summary>
    ''' Index 0 starts all sets and 1 starts sets according to load demand. Both English entries
    ''' carry a trailing space.
    ''' </summary>
    Public Action_StartOption_C() As String = {"全部开机", "按需求开机"}
    Public Action_StartOption_TW() As String = {"全部開機", "按需求開機"}
    Public Action_StartOption_E() As String = {"Start All Sets ", "Start Sets as Load "}

    ''' <summary>
    ''' A single array with no language variants, since the rates read the same in every language.
    ''' Index 0 is the fastest at 500 kbit/s, and each step lowers the rate to 50 kbit/s at index 3.
    ''' RS485BaudRate further down runs the other way, slowest first.
    ''' </summary>
    Public MSCBaudRate() As String = {"500 kBit/s", "250 kBit/s", "125 kBit/s", "50 kBit/s"}
    ''' <summary>
    ''' Index 0 measures by set power as a percentage and 1 by available power.
    ''' </summary>
    Public JZMode_C() As String = {"机组功率(%)", "可用功率"}
    Public JZMode_TW() As String = {"機組功率(%)", "可用功率"}
    Public JZMode_E() As String = {"Gen Power(%)", "Available Power"}

    ''' <summary>
    ''' Four load control modes, 0 to 3: generator control, mains control, load takeover and load
    ''' control.
    ''' </summary>
    Public LoadMode_C() As String = {"发电控制模式", "市电控制模式", "负载接收模式", "负载控制模式"}
    Public LoadMode_TW() As String = {"發電控制模式", "市電控制模式", "負載接收模式", "負載控制模式"}
    Public LoadMode_E() As String = {"Gen", "Mains", "Takeover", "Load Control"}

    ''' <summary>
    ''' Active power output mode: 0 fixed export, 1 frequency-power. varOutputMode_* below keeps the
    ''' same entry at 0 but has voltage-power at 1.
    ''' </summary>
    Public PowerOutputMode_C() As String = {"恒功率", "频率-功率"}
    Public PowerOutputMode_TW() As String = {"恒功率", "頻率-功率"}
    Public PowerOutputMode_E() As String = {"Fixed Export", "Freq-Power"}


    Public varOutputMode_C() As String = {"恒功率", "电压-功率"}
    Public varOutputMode_TW() As String = {"恒功率", "電壓-功率"}
    Public varOutputMode_E() As String = {"Fixed Export", "Voltage-Power"}

    ''' <summary>
    ''' Index 0 is disable and 1 is enable. In Visual Basic CInt(True) is -1, so a Boolean has to be
    ''' mapped explicitly, for example If(flag, 1, 0), before it indexes these arrays.
    ''' </summary>
    Public Enable_C() As String = {"不使能", "使能"}
    Public Enable_TW() As String = {"不使能", "使能"}
    Public Enable_E() As String = {"Disable", "Enable"}

    ''' <summary>
    ''' Fifty converter type codes, 00 to 49, where the two-digit code equals the index. Only 00 and
    ''' 02 name a type, and every other slot is reserved. The list length sets the highest
    ''' selectable code at 49.
    ''' </summary>
    Public NBQType_C() As String = {"00 首航", "01 保留", "02 华为", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", _
                                    "30 保留", "31 保留", "32 保留", "33 保留", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 保留", "46 保留", "47 保留", "48 保留", "49 保留"}
    Public NBQType_TW() As String = {"00 首航", "01 保留", "02 華為", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", _
                                     "30 保留", "31 保留", "32 保留", "33 保留", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 保留", "46 保留", "47 保留", "48 保留", "49 保留"}
    ''' <summary>
    ''' English list with the same fifty positions; every index except 00 and 02 reads Reserved.
    ''' </summary>
    Public NBQType_E() As String = {"00 Sofarsolar", "01 Reserved", "02 Huawei Sofar", "03 Reserved", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved", "16 Reserved", "17 Reserved", "18 Reserved", "19 Reserved", "20 Reserved", "21 Reserved", "22 Reserved", "23 Reserved", "24 Reserved", "25 Reserved", "26 Reserved", "27 Reserved", "28 Reserved", "29 Reserved", _
                                    "30 Reserved", "31 Reserved", "32 Reserved", "33 Reserved", "34 Reserved", "35 Reserved", "36 Reserved", "37 Reserved", "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", "45 Reserved", "46 Reserved", "47 Reserved", "48 Reserved", "49 Reserved"}

    ''' <summary>
    ''' Four choices whose text is the numbers 1 to 4, one more than the index, identical in all
    ''' three languages.
    ''' </summary>
    Public NBQZLTD_C() As String = {"1", "2", "3", "4"}
    Public NBQZLTD_TW() As String = {"1", "2", "3", "4"}
    Public NBQZLTD_E() As String = {"1", "2", "3", "4"}
    '温度传感器
    Public Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD",
                                        "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' Together with Temperature_C and Temperature_E, these are sixteen temperature curve codes 00
    ''' to 15, each equal to its index. Code 00 is not used, 01 to 03 are user curves by signal
    ''' type, 04 to 12 are named standard curves and 13 to 15 are reserved.
    ''' </summary>
    Public Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD", _
                                         "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' English codes keep the same two-digit prefixes, and entries 01 to 03 are marked User Config
    ''' with the signal type in brackets.
    ''' </summary>
    Public Temperature_E() As String = {"00 Not Used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD",
                                        "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 Reserved", "14 Reserved", "15 Reserved"}
    '压力传感器
    Public Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD",
                                        "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 保留"}
    ''' <summary>
    ''' Pressure curves use the same 00 to 03 layout as temperature, but the named curves differ.
    ''' One maker's curve appears at 10, 5 and 7 bar as codes 06, 11 and 12, so the same maker at a
    ''' different rating is a different code. Only 15 is reserved.
    ''' </summary>
    Public Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD", _
                                          "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 保留"}
    Public Pressure_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD",
                                        "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 Reserved"}
    '液位传感器
    Public Level_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' Level curves have the common codes 00 to 03 and two named curves at 04 and 05. The rest are
    ''' reserved up to 15, which keeps the sixteen slots of the other curve lists.
    ''' </summary>
    Public Level_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Level_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 SGD", "05 SGH", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}
    '功率变送器
    Public GLBSQ_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' Power transmitter curves offer only the common choices 00 to 03; codes 04 to 15 are
    ''' reserved.
    ''' </summary>
    Public GLBSQ_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public GLBSQ_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}
    '角度传感器
    Public JD_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' Angle sensor curves have the same layout as GLBSQ: 00 to 03 are usable and 04 to 15 are
    ''' reserved.
    ''' </summary>
    Public JD_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public JD_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Seventy-one digital input functions, 00 to 70, each code equal to its index. Where a
    ''' function exists in both lists it sits at the same code as in Input_20: 02 alarm mute, 03
    ''' reset, 17 auto mode, 28 to 31 remote or manual start, 33 stop key. Many other slots differ
    ''' or are reserved here. Code 13 is the new-energy breaker status, 38 and 39 simulate close and
    ''' open keys, and 50 to 53 are the closed status of PV breakers 1 to 4.
    ''' </summary>
    Public Input_10_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 保留", "05 灯测试", "06 面板按键禁止", "07 保留", "08 保留", "09 自动停机禁止", _
                                    "10 自动开机禁止", "11 保留", "12 保留", "13 新能源合闸状态输入", "14 新能源带载禁止", "15 保留", "16 保留", "17 自动模式输入", "18 自动模式禁止", "19 保留", _
                                    "20 保留", "21 报警停机禁止", "22 仪表模式", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 远程开机(带载)", "29 远程开机(不带载)", "30 手动开机输入", _
                                    "31 远程开机(按需)", "32 保留", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟新能源合闸按键", "39 模拟新能源分闸按键", "40 模拟母排正常", _
                                    "41 模拟母排异常", "42 市电不可用", "43 PV电站不可用", "44 发电机组不可用", "45 储能电站不可用", "46 市电不优先", "47 PV电站不优先", "48 发电机组不优先", "49 储能电站不优先", _
                                    "50 PV1合闸状态输入", "51 PV2合闸状态输入", "52 PV3合闸状态输入", "53 PV4合闸状态输入", "54 保留", "55 保留", "56 保留", "57 保留", "58 保留", "59 保留", _
                                    "60 保留", "61 保留", "62 保留", "63 保留", "64 保留", "65 保留", "66 保留", "67 保留", "68 保留", "69 保留", "70 保留"}

    ''' <summary>
    ''' Traditional Chinese list with the same 71 codes in the same positions as Input_10_C.
    ''' </summary>
    Public Input_10_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 保留", "05 燈測試", "06 面板按鍵禁止", "07 保留", "08 保留", "09 自動停機禁止", _
                                    "10 自動開機禁止", "11 保留", "12 保留", "13 新能源合閘狀態輸入", "14 新能源帶載禁止", "15 保留", "16 保留", "17 自動模式輸入", "18 自動模式禁止", "19 保留", _
                                    "20 保留", "21 報警停機禁止", "22 儀錶模式", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", "30 手動開機輸入", _
                                    "31 遠程開機(按需)", "32 保留", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬新能源合閘按鍵", "39 模擬新能源分閘按鍵", "40 模擬母排正常", _
                                    "41 模擬母排異常", "42 市電不可用", "43 PV電站不可用", "44 發電機組不可用", "45 儲能電站不可用", "46 市電不優先", "47 PV電站不優先", "48 發電機組不優先", "49 儲能電站不優先", _
                                    "50 PV1合閘狀態輸入", "51 PV2合閘狀態輸入", "52 PV3合閘狀態輸入", "53 PV4合閘狀態輸入", "54 保留", "55 保留", "56 保留", "57 保留", "58 保留", "59 保留", _
                                    "60 保留", "61 保留", "62 保留", "63 保留", "64 保留", "65 保留", "66 保留", "67 保留", "68 保留", "69 保留", "70 保留"}

    ''' <summary>
    ''' English list with the same 71 codes. Entries 09, 10, 13, 14, 30 and 41 end with a space, so
    ''' text comparisons must match them exactly.
    ''' </summary>
    Public Input_10_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 Reserved", "05 Lamp Test", "06 Panel Lock", "07 Reserved", "08 Reserved", "09 Auto Stop Inhibit ", _
                                    "10 Auto Start Inhibit ", "11 Reserved", "12 Reserved", "13 NE ClosedAux ", "14 NE Load Inhibit ", "15 Reserved", "16 Reserved", "17 Auto Mode Lock", "18 Auto Mode Inhibit", "19 Reserved", _
                                    "20 Reserved", "21 Alarm Stop Inhibit", "22 Instrument Mode", "23 Reserved", "24 Reserved", "25 Reserved", "26 Reserved", "27 Reserved", "28 RemoteStart OnLoad", "29 RemoteStart OffLoad", "30 Manual Start Aux ", _
                                    "31 RemoteStart Demand", "32 Reserved", "33 Simulate Stop Btn", "34 Simulate Manual Btn", "35 Reserved", "36 Simulate Auto Btn", "37 Simulate Start Btn", "38 Simulate N-Load Btn", "39 Simulate N-Unload Btn", "40 Simulate Bus OK", _
                                    "41 Simulate Bus Fail ", "42 Mains Disable", "43 PV Disable", "44 Gens Disable", "45 ES Disable", "46 Mains No Priority", "47 PV No Priority", "48 Gens No Priority", "49 ES No Priority",
                                    "50 PV1 Closed Aux", "51 PV2 Closed Aux", "52 PV3 Closed Aux", "53 PV4 Closed Aux", "54 Reserved", "55 Reserved", "56 Reserved", "57 Reserved", "58 Reserved", "59 Reserved", _
                                    "60 Reserved", "61 Reserved", "62 Reserved", "63 Reserved", "64 Reserved", "65 Reserved", "66 Reserved", "67 Reserved", "68 Reserved", "69 Reserved", "70 Reserved"}

    ''' <summary>
    ''' A second list of digital input functions, also with 71 codes 00 to 70, here holding
    ''' generator and mains functions. Examples are 13 generator breaker status, 15 mains breaker
    ''' status, 20 black start, 26 and 27 shutdown inputs, 51 to 54 speed and voltage raise and
    ''' lower, and 61 to 64 heavy-load request and feedback pairs. Only codes 01, 25, 35, 43, 44, 55
    ''' and 66 to 70 are reserved.
    ''' </summary>
    Public Input_20_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 60Hz有效", "05 灯测试", "06 面板按键禁止", "07 冗余控制器有效", "08 怠速模式", "09 自动停机禁止", _
                                    "10 自动开机禁止", "11 定时开机禁止", "12 发电合闸输出禁止", "13 发电合闸状态输入", "14 发电带载禁止", "15 市电合闸状态输入", "16 市电带载禁止", "17 自动模式输入", "18 自动模式禁止", "19 静态并联模式", _
                                     "20 黑起动输入", "21 报警停机禁止", "22 仪表模式", "23 非并联模式", "24 复位维护时间", "25 保留", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", "29 远程开机(不带载)", _
                                     "30 手动开机输入", "31 远程开机(按需)", "32 远程开机(孤岛)", "33 模拟停机按键", "34 模拟手动按键", "35 保留", "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键", _
                                     "40 NEL手动跳闸", "41 NEL手动重连", "42 功率管理模式", "43 保留", "44 保留", "45 模拟市电正常", "46 模拟市电异常", "47 选择配置1有效", "48 选择配置2有效", "49 选择配置3有效", _
                                     "50 均衡运行测试", "51 升速输入", "52 降速输入", "53 升压输入", "54 降压输入", "55 保留", "56 水位低停机输入", "57 爆震停机输入", "58 燃气泄漏停机输入", "59 DL手动连接", _
                                     "60 DL手动断开", "61 重载1询问", "62 重载1反馈", "63 重载2询问", "64 重载2反馈", "65 接地开关状态输入", "66 保留", "67 保留", "68 保留", "69 保留", _
                                    "70 保留"}

    ''' <summary>
    ''' Traditional Chinese list with the same 71 codes in the same positions as Input_20_C.
    ''' </summary>
    Public Input_20_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 60Hz有效", "05 燈測試", "06 面板按鍵禁止", "07 冗餘控制器有效", "08 怠速模式", "09 自動停機禁止", _
                                     "10 自動開機禁止", "11 定時開機禁止", "12 發電合閘輸出禁止", "13 發電合閘狀態輸入", "14 發電帶載禁止", "15 市電合閘狀態輸入", "16 市電帶載禁止", "17 自動模式輸入", "18 自動模式禁止", "19 靜態幷聯模式", _
                                      "20 黑起動輸入", "21 報警停機禁止", "22 儀錶模式", "23 非幷聯模式", "24 複位維護時間", "25 保留", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", "29 遠程開機(不帶載)", _
                                     "30 手動開機輸入", "31 遠程開機(按需)", "32 遠程開機(孤島)", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵", _
                                     "40 NEL手動跳閘", "41 NEL手動重連", "42 功率管理模式", "43 保留", "44 保留", "45 模擬市電正常", "46 模擬市電异常", "47 選擇配置1有效", "48 選擇配置2有效", "49 選擇配置3有效", _
                                     "50 均衡運行測試", "51 升速輸入", "52 降速輸入", "53 升壓輸入", "54 降壓輸入", "55 保留", "56 水位低停機輸入", "57 爆震停機輸入", "58 燃氣泄漏停機輸入", "59 DL手動連接", _
                                     "60 DL手動斷開", "61 重載1詢問", "62 重載1反饋", "63 重載2詢問", "64 重載2反饋", "65 接地開關狀態輸入", "66 保留", "67 保留", "68 保留", "69 保留", _
                                    "70 保留"}

    ''' <summary>
    ''' English list that keeps the 71 positions. Codes 61 to 64 abbreviate the heavy-load pairs as
    ''' HC1 and HC2 request and feedback, and several entries end with a space.
    ''' </summary>
    Public Input_20_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 60Hz Active", "05 Lamp Test", "06 Panel Lock", "07 Redundancy Active", "08 Idle Speed Active", "09 Auto Stop Inhibit ", _
                                    "10 Auto Start Inhibit ", "11 Scheduled Inhibit ", "12 Gen Close Inhibit", "13 Gen Closed Aux ", "14 Gen Load Inhibit ", "15 Mains Closed Aux ", "16 Mains Load Inhibit ", "17 Auto Mode Lock", "18 Auto Mode Inhibit", "19 Static Parallel", _
                                     "20 Black Start Input", "21 Alarm Stop Inhibit", "22 Instrument Mode", "23 Non-parallel Mode", "24 Reset Maintenance ", "25 Reserved", "26 High Temp Shutdown", "27 Low OP Shutdown", "28 RemoteStart OnLoad", "29 RemoteStart OffLoad", _
                                     "30 Manual Start Aux ", "31 RemoteStart Demand", "32 RemoteStart Island", "33 Simulate Stop Btn", "34 Simulate Manual Btn", "35 Reserved", "36 Simulate Auto Btn", "37 Simulate Start Btn", "38 Simulate G-Load Btn", "39 Simulate M-Load Btn", _
                                     "40 NEL Manual Trip", "41 NEL Manual Recon", "42 Power Manager Mode", "43 Reserved", "44 Reserved", "45 Aux Mains OK", "46 Aux Mains Fail", "47 Alternative Config1", "48 Alternative Config2", "49 Alternative Config3", _
                                     "50 Balance Test", "51 Speed Raise", "52 Speed Drop", "53 Voltage Raise", "54 Voltage Drop", "55 Reserved", "56 Low Coolant Level", "57 Detonation Shutdown", "58 Gas Leak Shutdown", "59 DL Manual Connect", _
                                     "60 DL Manual Trip", "61 HC1 Request", "62 HC1 Feedback", "63 HC2 Request", "64 HC2 Feedback", "65 GroundRelay Closed", "66 Reserved", "67 Reserved", "68 Reserved", "69 Reserved", _
                                    "70 Reserved"}

    ''' <summary>
    ''' Three hundred output functions, 000 to 299, each three-digit code equal to its index.
    ''' Several blocks follow fixed strides. Input n active is 068 + n, so input 10 is 078.
    ''' Expansion input n is 080 + n, so input 16 is 096. PLC flag n is 239 + n, so flag 40 is 279.
    ''' </summary>
    Public Output_10_C() As String = {"000 未使用", "001 保留", "002 保留", "003 保留", "004 保留", "005 保留", "006 保留", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", _
                                    "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 保留", "014 保留", "015 保留", "016 保留", "017 保留", "018 音响报警", "019 保留", _
                                    "020 保留", "021 保留", "022 保留", "023 保留", "024 保留", "025 保留", "026 遥控输出", "027 保留", "028 保留", "029 新能源合闸输出", _
                                    "030 新能源分闸输出", "031 保留", "032 保留", "033 开机成功输出", "034 新能源正常输出", "035 PV发电有效", "036 母排正常输出", "037 PV1合闸输出", "038 PV1分闸输出", "039 PV2合闸输出", _
                                    "040 PV2分闸输出", "041 PV3合闸输出", "042 PV3分闸输出", "043 PV4合闸输出", "044 PV4分闸输出", "045 变流器合闸输出", "046 变流器分闸输出", "047 保留", "048 公共报警", "049 公共跳闸停机报警", _
                                        "050 公共停机报警", "051 公共跳闸不停机报警", "052 公共警告报警", "053 公共闭锁报警", "054 电源电压过高", "055 电源电压过低", "056 保留", "057 公共安全停机报警", "058 公共安全跳闸报警", "059 保留", _
                                        "060 保留", "061 开机失败报警", "062 停机失败警告", "063 新能源电压不平衡警告", "064 新能源电压不平衡报警", "065 保留", "066 保留", "067 保留", "068 保留", "069 输入口1有效", _
                                        "070 输入口2有效", "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", "074 输入口6有效", "075 输入口7有效", "076 输入口8有效", "077 输入口9有效", "078 输入口10有效", "079 保留", _
                                        "080 保留", "081 扩展开关输入1有效", "082 扩展开关输入2有效", "083 扩展开关输入3有效", "084 扩展开关输入4有效", "085 扩展开关输入5有效", "086 扩展开关输入6有效", "087 扩展开关输入7有效", "088 扩展开关输入8有效", "089 扩展开关输入9有效", _
                                        "090 扩展开关输入10有效", "091 扩展开关输入11有效", "092 扩展开关输入12有效", "093 扩展开关输入13有效", "094 扩展开关输入14有效", "095 扩展开关输入15有效", "096 扩展开关输入16有效", "097 保留", "098 保留", "099 保留", _
                                        "100 保留", "101 保留", "102 保留", "103 保留", "104 保留", "105 保留", "106 保留", "107 新能源过频警告", "108 新能源过频报警", "109 新能源过压警告", _
                                        "110 新能源过压报警", "111 新能源欠频警告", "112 新能源欠频报警", "113 新能源欠压警告", "114 新能源欠压报警", "115 新能源缺相", "116 新能源逆相序", "117 新能源过功率警告", "118 新能源过功率报警", "119 新能源逆功率警告", _
                                        "120 新能源逆功率报警", "121 新能源过流警告", "122 新能源过流报警", "123 保留", "124 保留", "125 保留", "126 保留", "127 保留", "128 保留", "129 保留", _
                                        "130 保留", "131 保留", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 可编程传感器1高警告", "139 可编程传感器1低警告", _
                                        "140 可编程传感器1高报警", "141 可编程传感器1低报警", "142 可编程传感器2高警告", "143 可编程传感器2低警告", "144 可编程传感器2高报警", "145 可编程传感器2低报警", "146 可编程传感器3高警告", "147 可编程传感器3低警告", "148 可编程传感器3高报警", "149 可编程传感器3低报警", _
                                        "150 可编程传感器4高警告", "151 可编程传感器4低警告", "152 可编程传感器4高报警", "153 可编程传感器4低报警", "154 可编程传感器5高警告", "155 可编程传感器5低警告", "156 可编程传感器5高报警", "157 可编程传感器5低报警", "158 保留", "159 保留", _
                                        "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", _
                                        "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", _
                                        "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", _
                                        "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", _
                                        "200 保留", "201 保留", "202 AIN8传感器1高报警", "203 AIN8传感器1高警告", "204 AIN8传感器1低报警", "205 AIN8传感器1低警告", "206 AIN8传感器2高报警", "207 AIN8传感器2高警告", "208 AIN8传感器2低报警", "209 AIN8传感器2低警告", _
                                        "210 AIN8传感器3高报警", "211 AIN8传感器3高警告", "212 AIN8传感器3低报警", "213 AIN8传感器3低警告", "214 AIN8传感器4高报警", "215 AIN8传感器4高警告", "216 AIN8传感器4低报警", "217 AIN8传感器4低警告", "218 保留", "219 保留", _
                                        "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", _
                                        "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 新能源带载指示", "235 保留", "236 保留", "237 保留", "238 保留", "239 保留", _
                                    "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", _
                                     "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                     "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                     "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                        "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", _
                                        "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}

    ''' <summary>
    ''' The programmable sensor block 138 to 157 gives each of five sensors four codes: high
    ''' warning, low warning, high alarm, low alarm. Sensor n therefore starts at 138 + 4(n - 1);
    ''' sensor 3 begins at 146 with its high warning and ends at 149 with its low alarm. Breaker
    ''' commands come in close-then-open pairs, at 029 and 030 and at 037 to 046.
    ''' </summary>
    Public Output_10_TW() As String = {"000 未使用", "001 保留", "002 保留", "003 保留", "004 保留", "005 保留", "006 保留", "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3", _
                                      "010 自定義組合輸出4", "011 自定義組合輸出5", "012 自定義組合輸出6", "013 保留", "014 保留", "015 保留", "016 保留", "017 保留", "018 音響報警", "019 保留", _
                                      "020 保留", "021 保留", "022 保留", "023 保留", "024 保留", "025 保留", "026 遙控輸出", "027 保留", "028 保留", "029 新能源合閘輸出", _
                                          "030 新能源分閘輸出", "031 保留", "032 保留", "033 開機成功輸出", "034 新能源正常輸出", "035 PV發電有效", "036 母排正常輸出", "037 PV1合閘輸出", "038 PV1分閘輸出", "039 PV2合閘輸出", _
                                          "040 PV2分閘輸出", "041 PV3合閘輸出", "042 PV3分閘輸出", "043 PV4合閘輸出", "044 PV4分閘輸出", "045 變流器合閘輸出", "046 變流器分閘輸出", "047 保留", "048 公共報警", "049 公共跳閘停機報警", _
                                          "050 公共停機報警", "051 公共跳閘不停機報警", "052 公共警告報警", "053 公共閉鎖報警", "054 電源電壓過高", "055 電源電壓過低", "056 保留", "057 公共安全停機報警", "058 公共安全跳閘報警", "059 保留", _
                                          "060 保留", "061 開機失敗報警", "062 停機失敗警告", "063 新能源電壓不平衡警告", "064 新能源電壓不平衡報警", "065 保留", "066 保留", "067 保留", "068 保留", "069 輸入口1有效", _
                                          "070 輸入口2有效", "071 輸入口3有效", "072 輸入口4有效", "073 輸入口5有效", "074 輸入口6有效", "075 輸入口7有效", "076 輸入口8有效", "077 輸入口9有效", "078 輸入口10有效", "079 保留", _
                                          "080 保留", "081 擴展開關輸入1有效", "082 擴展開關輸入2有效", "083 擴展開關輸入3有效", "084 擴展開關輸入4有效", "085 擴展開關輸入5有效", "086 擴展開關輸入6有效", "087 擴展開關輸入7有效", "088 擴展開關輸入8有效", "089 擴展開關輸入9有效", _
                                          "090 擴展開關輸入10有效", "091 擴展開關輸入11有效", "092 擴展開關輸入12有效", "093 擴展開關輸入13有效", "094 擴展開關輸入14有效", "095 擴展開關輸入15有效", "096 擴展開關輸入16有效", "097 保留", "098 保留", "099 保留", _
                                          "100 保留", "101 保留", "102 保留", "103 保留", "104 保留", "105 保留", "106 保留", "107 新能源過頻警告", "108 新能源過頻報警", "109 新能源過壓警告", _
                                          "110 新能源過壓報警", "111 新能源欠頻警告", "112 新能源欠頻報警", "113 新能源欠壓警告", "114 新能源欠壓報警", "115 新能源缺相", "116 新能源逆相序", "117 新能源過功率警告", "118 新能源過功率報警", "119 新能源逆功率警告", _
                                          "120 新能源逆功率報警", "121 新能源過流警告", "122 新能源過流報警", "123 保留", "124 保留", "125 保留", "126 保留", "127 保留", "128 保留", "129 保留", _
                                          "130 保留", "131 保留", "132 保留", "133 保留", "134 保留", "135 保留", "136 保留", "137 保留", "138 可編程傳感器1高警告", "139 可編程傳感器1低警告", _
                                          "140 可編程傳感器1高報警", "141 可編程傳感器1低報警", "142 可編程傳感器2高警告", "143 可編程傳感器2低警告", "144 可編程傳感器2高報警", "145 可編程傳感器2低報警", "146 可編程傳感器3高警告", "147 可編程傳感器3低警告", "148 可編程傳感器3高報警", "149 可編程傳感器3低報警", _
                                          "150 可編程傳感器4高警告", "151 可編程傳感器4低警告", "152 可編程傳感器4高報警", "153 可編程傳感器4低報警", "154 可編程傳感器5高警告", "155 可編程傳感器5低警告", "156 可編程傳感器5高報警", "157 可編程傳感器5低報警", "158 保留", "159 保留", _
                                          "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", _
                                          "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", _
                                          "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", "185 保留", "186 保留", "187 保留", "188 保留", "189 保留", _
                                          "190 保留", "191 保留", "192 保留", "193 保留", "194 保留", "195 保留", "196 保留", "197 保留", "198 保留", "199 保留", _
                                          "200 保留", "201 保留", "202 AIN8傳感器1高報警", "203 AIN8傳感器1高警告", "204 AIN8傳感器1低報警", "205 AIN8傳感器1低警告", "206 AIN8傳感器2高報警", "207 AIN8傳感器2高警告", "208 AIN8傳感器2低報警", "209 AIN8傳感器2低警告", _
                                          "210 AIN8傳感器3高報警", "211 AIN8傳感器3高警告", "212 AIN8傳感器3低報警", "213 AIN8傳感器3低警告", "214 AIN8傳感器4高報警", "215 AIN8傳感器4高警告", "216 AIN8傳感器4低報警", "217 AIN8傳感器4低警告", "218 保留", "219 保留", _
                                          "220 保留", "221 保留", "222 保留", "223 保留", "224 保留", "225 保留", "226 保留", "227 保留", "228 保留", "229 保留", _
                                          "230 系統在停機模式", "231 系統在手動模式", "232 保留", "233 系統在自動模式", "234 新能源帶載指示", "235 保留", "236 保留", "237 保留", "238 保留", "239 保留", _
                                        "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", _
                                          "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                          "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                          "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                          "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", _
                                          "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}


    ''' <summary>
    ''' The AIN8 block 202 to 217 orders each channel differently from the programmable sensors:
    ''' high alarm, high warning, low alarm, low warning. Channel n starts at 202 + 4(n - 1), so
    ''' channel 4 runs from 214 to 217. A stride offset taken from one block cannot be reused in the
    ''' other without swapping warning and alarm.
    ''' </summary>
    Public Output_10_E() As String = {"000 Not Used", "001 Reserved", "002 Reserved", "003 Reserved", "004 Reserved", "005 Reserved", "006 Reserved", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", _
                                   "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Reserved", "014 Reserved", "015 Reserved", "016 Reserved", "017 Reserved", "018 Audible Alarm", "019 Reserved", _
                                   "020 Reserved", "021 Reserved", "022 Reserved", "023 Reserved", "024 Reserved", "025 Reserved", "026 Remote Control ", "027 Reserved", "028 Reserved", "029 Close New Energe", _
                                    "030 Open New Energe", "031 Reserved", "032 Reserved", "033 Start Relay", "034 New Energe OK", "035 PV Generation Valid", "036 Bus OK", "037 Close PV1 Output", "038 Open PV1 Output", "039 Close PV2 Output", _
                                    "040 Open PV2 Output", "041 Close PV3 Output", "042 Open PV3 Output", "043 Close PV4 Output", "044 Open PV4 Output", "045 Close Converter", "046 Open Converter", "047 Reserved", "048 Common Alarm", "049 Common Trip and Stop ", _
                                    "050 Common Shutdown ", "051 Common Trip ", "052 Common Warning", "053 Common Block", "054 Power Over Volt", "055 Power Under Volt", "056 Reserved", "057 Common Safety Stop", "058 Common Safety Trip", "059 Reserved", _
                                    "060 Reserved", "061 Failed To Start", "062 Failed To Stop", "063 VoltUnbalance Warn", "064 VoltUnbalance Alarm", "065 Reserved", "066 Reserved", "067 Reserved", "068 Reserved", "069 Input 1 Active", _
                                    "070 Input 2 Active", "071 Input 3 Active", "072 Input 4 Active", "073 Input 5 Active", "074 Input 6 Active", "075 Input 7 Active", "076 Input 8 Active", "077 Input 9 Active", "078 Input 10 Active", "079 Reserved", _
                                    "080 Reserved", "081 Exp DI Input 1", "082 Exp DI Input 2", "083 Exp DI Input 3", "084 Exp DI Input 4", "085 Exp DI Input 5", "086 Exp DI Input 6", "087 Exp DI Input 7", "088 Exp DI Input 8", "089 Exp DI Input 9", _
                                    "090 Exp DI Input 10", "091 Exp DI Input 11", "092 Exp DI Input 12", "093 Exp DI Input 13", "094 Exp DI Input 14", "095 Exp DI Input 15", "096 Exp DI Input 16", "097 Reserved", "098 Reserved", "099 Reserved", _
                                    "100 Reserved", "101 Reserved", "102 Reserved", "103 Reserved", "104 Reserved", "105 Reserved", "106 Reserved", "107 NE OverFreq Warn", "108 NE OverFreq Alarm", "109 NE OverVolt Warn", _
                                    "110 NE OverVolt Alarm", "111 NE UnderFreq Warn", "112 NE UnderFreq Alarm", "113 NE UnderVolt Warn", "114 NE UnderVolt Alarm", "115 NE Loss Of Phase", "116 NE PhaseSeq Wrong", "117 Over Power Warn", "118 Over Power Alarm", "119 Reverse Power Warn", _
                                    "120 Reverse Power Alarm", "121 Over Current Warn", "122 Over Current Alarm", "123 Reserved", "124 Reserved", "125 Reserved", "126 Reserved", "127 Reserved", "128 Reserved", "129 Reserved", _
                                    "130 Reserved", "131 Reserved", "132 Reserved", "133 Reserved", "134 Reserved", "135 Reserved", "136 Reserved", "137 Reserved", "138 Flex 1 High Warn", "139 Flex 1 Low Warn", _
                                    "140 Flex 1 high Alarm", "141 Flex 1 Low Alarm", "142 Flex 2 High Warn", "143 Flex 2 Low Warn", "144 Flex 2 high Alarm", "145 Flex 2 Low Alarm", "146 Flex 3 High Warn", "147 Flex 3 Low Warn", "148 Flex 3 high Alarm", "149 Flex 3 Low Alarm", _
                                    "150 Flex 4 High Warn", "151 Flex 4 Low Warn", "152 Flex 4 high Alarm", "153 Flex 4 Low Alarm", "154 Flex 5 High Warn", "155 Flex 5 Low Warn", "156 Flex 5 high Alarm", "157 Flex 5 Low Alarm", "158 Reserved", "159 Reserved", _
                                    "160 Reserved", "161 Reserved", "162 Reserved", "163 Reserved", "164 Reserved", "165 Reserved", "166 Reserved", "167 Reserved", "168 Reserved", "169 Reserved", _
                                    "170 Reserved", "171 Reserved", "172 Reserved", "173 Reserved", "174 Reserved", "175 Reserved", "176 Reserved", "177 Reserved", "178 Reserved", "179 Reserved", _
                                    "180 Reserved", "181 Reserved", "182 Reserved", "183 Reserved", "184 Reserved", "185 Reserved", "186 Reserved", "187 Reserved", "188 Reserved", "189 Reserved", _
                                    "190 Reserved", "191 Reserved", "192 Reserved", "193 Reserved", "194 Reserved", "195 Reserved", "196 Reserved", "197 Reserved", "198 Reserved", "199 Reserved", _
                                    "200 Reserved", "201 Reserved", "202 AIN8Ch1 High Alarm", "203 AIN8Ch1 High Warn", "204 AIN8Ch1 Low Alarm", "205 AIN8Ch1 Low Warn", "206 AIN8Ch2 High Alarm", "207 AIN8Ch2 High Warn", "208 AIN8Ch2 Low Alarm", "209 AIN8Ch2 Low Warn", _
                                    "210 AIN8Ch3 High Alarm", "211 AIN8Ch3 High Warn", "212 AIN8Ch3 Low Alarm", "213 AIN8Ch3 Low Warn", "214 AIN8Ch4 High Alarm", "215 AIN8Ch4 High Warn", "216 AIN8Ch4 Low Alarm", "217 AIN8Ch4 Low Warn", "218 Reserved", "219 Reserved", _
                                    "220 Reserved", "221 Reserved", "222 Reserved", "223 Reserved", "224 Reserved", "225 Reserved", "226 Reserved", "227 Reserved", "228 Reserved", "229 Reserved", _
                                    "230 Stop Mode", "231 Manual Mode", "232 Reserved", "233 Auto Mode", "234 New Eenergy Load", "235 Reserved", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved", _
                                    "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", _
                                    "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                    "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                    "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                    "280 Reserved", "281 Reserved", "282 Reserved", "283 Reserved", "284 Reserved", "285 Reserved", "286 Reserved", "287 Reserved", "288 Reserved", "289 Reserved", _
                                    "290 Reserved", "291 Reserved", "292 Reserved", "293 Reserved", "294 Reserved", "295 Reserved", "296 Reserved", "297 Reserved", "298 Reserved", "299 Reserved"}

    ''' <summary>
    ''' Simplified Chinese output list with the same 300 code positions as Output_10, but many slots
    ''' hold generator and mains functions. For example, 029 and 030 switch the generator breaker
    ''' and 031 and 032 the mains breaker. Some blocks sit at the same codes in both lists: inputs
    ''' 069 to 096, AIN8 channels 202 to 217, modes 230, 231 and 233, and PLC flags 240 to 279.
    ''' Codes 162 to 201 carry ten expansion sensors, 15 to 24, four codes each in the AIN8 order.
    ''' </summary>
    Public Output_20_C() As String = {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", "005 自定义时间段输出5", "006 自定义时间段输出6", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", _
                                    "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 保留", "014 保留", "015 燃气加浓控制", "016 燃气点火控制", "017 风门控制", "018 音响报警", "019 百叶窗控制", _
                                    "020 燃油泵控制", "021 加热器控制", "022 冷却器控制", "023 预供燃油输出", "024 发电机充磁输出", "025 机油预润滑输出", "026 遥控输出", "027 保留", "028 同步指示", "029 发电合闸输出", _
                                    "030 发电分闸输出", "031 市电合闸输出", "032 市电分闸输出", "033 起动继电器输出", "034 燃油继电器输出", "035 怠速控制", "036 升速输出", "037 降速输出", "038 得电停机控制", "039 脉冲降速输出", _
                                    "040 ECU停机", "041 ECU电源", "042 脉冲升速输出", "043 起动成功输出", "044 发电正常输出", "045 发电允许带载", "046 市电正常输出", "047 正在同步", "048 公共报警", "049 公共跳闸停机报警", _
                                    "050 公共停机报警", "051 公共跳闸不停机报警", "052 公共警告报警", "053 公共闭锁报警", "054 电池电压过高", "055 电池电压过低", "056 充电失败", "057 公共安全停机报警", "058 公共安全跳闸报警", "059 保留", _
                                    "060 ECU警告报警", "061 ECU停机报警", "062 ECU通信失败", "063 PWM升压输出", "064 PWM降压输出", "065 PWM升速输出", "066 PWM降速输出", "067 保留", "068 保留", "069 输入口1有效", _
                                    "070 输入口2有效", "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", "074 输入口6有效", "075 输入口7有效", "076 输入口8有效", "077 输入口9有效", "078 输入口10有效", "079 保留", _
                                    "080 保留", "081 扩展开关输入1有效", "082 扩展开关输入2有效", "083 扩展开关输入3有效", "084 扩展开关输入4有效", "085 扩展开关输入5有效", "086 扩展开关输入6有效", "087 扩展开关输入7有效", "088 扩展开关输入8有效", "089 扩展开关输入9有效", _
                                    "090 扩展开关输入10有效", "091 扩展开关输入11有效", "092 扩展开关输入12有效", "093 扩展开关输入13有效", "094 扩展开关输入14有效", "095 扩展开关输入15有效", "096 扩展开关输入16有效", "097 保留", "098 保留", "099 紧急停机报警", _
                                    "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速报警", "104 超速警告", "105 超速报警", "106 保留", "107 保留", "108 保留", "109 发电过频警告", _
                                    "110 发电过频报警", "111 发电过压警告", "112 发电过压报警", "113 发电欠频警告", "114 发电欠频报警", "115 发电欠压警告", "116 发电欠压报警", "117 发电缺相", "118 发电逆相序", "119 过功率警告", _
                                    "120 过功率报警", "121 逆功率警告", "122 逆功率报警", "123 过流警告", "124 过流报警", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", "129 市电欠压", _
                                    "130 市电相序错误", "131 市电缺相", "132 保留", "133 保留", "134 NEL1跳闸", "135 NEL2跳闸", "136 NEL3跳闸", "137 保留", "138 保留", "139 温度高警告", _
                                    "140 温度低警告", "141 温度高报警", "142 保留", "143 油压低警告", "144 油压低报警", "145 油压传感器开路", "146 保留", "147 燃油位低警告", "148 燃油位低报警", "149 保留", _
                                    "150 编程传感器1高警告", "151 编程传感器1低警告", "152 编程传感器1高报警", "153 编程传感器1低报警", "154 编程传感器2高警告", "155 编程传感器2低警告", "156 编程传感器2高报警", "157 编程传感器2低报警", "158 保留", "159 保留", _
                                    "160 保留", "161 保留", "162 扩展1传感15高报警", "163 扩展1传感15高警告", "164 扩展1传感15低报警", "165 扩展1传感15低警告", "166 扩展1传感16高报警", "167 扩展1传感16高警告", "168 扩展1传感16低报警", "169 扩展1传感16低警告", _
                                    "170 扩展1传感17高报警", "171 扩展1传感17高警告", "172 扩展1传感17低报警", "173 扩展1传感17低警告", "174 扩展1传感18高报警", "175 扩展1传感18高警告", "176 扩展1传感18低报警", "177 扩展1传感18低警告", "178 扩展1传感19高报警", "179 扩展1传感19高警告", _
                                    "180 扩展1传感19低报警", "181 扩展1传感19低警告", "182 扩展1传感20高报警", "183 扩展1传感20高警告", "184 扩展1传感20低报警", "185 扩展1传感20低警告", "186 扩展1传感21高报警", "187 扩展1传感21高警告", "188 扩展1传感21低报警", "189 扩展1传感21低警告", _
                                    "190 扩展1传感22高报警", "191 扩展1传感22高警告", "192 扩展1传感22低报警", "193 扩展1传感22低警告", "194 扩展1传感23高报警", "195 扩展1传感23高警告", "196 扩展1传感23低报警", "197 扩展1传感23低警告", "198 扩展1传感24高报警", "199 扩展1传感24高警告", _
                                    "200 扩展1传感24低报警", "201 扩展1传感24低警告", "202 AIN8传感1高报警", "203 AIN8传感1高警告", "204 AIN8传感1低报警", "205 AIN8传感1低警告", "206 AIN8传感2高报警", "207 AIN8传感2高警告", "208 AIN8传感2低报警", "209 AIN8传感2低警告", _
                                    "210 AIN8传感3高报警", "211 AIN8传感3高警告", "212 AIN8传感3低报警", "213 AIN8传感3低警告", "214 AIN8传感4高报警", "215 AIN8传感4高警告", "216 AIN8传感4低报警", "217 AIN8传感4低警告", "218 保留", "219 保留", _
                                    "220 DL1连接", "221 DL2连接", "222 DL3连接", "223 接地开关输出", "224 冗余控制器有效", "225 重载1应答", "226 重载2应答", "227 保留", "228 保留", "229 保留", _
                                    "230 系统在停机模式", "231 系统在手动模式", "232 保留", "233 系统在自动模式", "234 发电带载指示", "235 市电带载指示", "236 保留", "237 保留", "238 保留", "239 保留", _
                                    "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", _
                                    "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                    "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                    "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                    "280 保留", "281 保留", "282 保留", "283 保留", "284 保留", "285 保留", "286 保留", "287 保留", "288 保留", "289 保留", _
                                    "290 保留", "291 保留", "292 保留", "293 保留", "294 保留", "295 保留", "296 保留", "297 保留", "298 保留", "299 保留"}
    '----------------------------------------------------------------------------------------------------
    Public Cycle_C() As String = {"每月", "每周", "每天"}
    ''' <summary>
    ''' Together with Cycle_C and Cycle_E, this is the schedule period: 0 monthly, 1 weekly, 2
    ''' daily.
    ''' </summary>
    Public Cycle_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily"}

    Public Cycle_Stop_C() As String = {"每月", "每周", "每天"}
    ''' <summary>
    ''' These are separate arrays with the same three entries as Cycle_*, so changing an element of
    ''' one set leaves the other unchanged.
    ''' </summary>
    Public Cycle_Stop_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_Stop_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Days are indexed 0 to 6 starting from Sunday, the same numbering as .NET DayOfWeek, where
    ''' Sunday is 0 and Saturday 6. A value of that enum converted to Integer indexes these arrays
    ''' directly.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Twelve months whose text is the index plus one, so index 0 is month 1 and index 11 is month
    ''' 12; the text is identical in all three languages.
    ''' </summary>
    Public Month_C() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_TW() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_E() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}

    ''' <summary>
    ''' Which occurrence of a weekday in the month: indices 0 to 3 are the first to fourth and 4 is
    ''' the last. Every month has at least four of each weekday and at most five, so in a month with
    ''' only four of that day the last is the same as the fourth.
    ''' </summary>
    Public WeekNum_C() As String = {"第一", "第二", "第三", "第四", "最后一个"}
    Public WeekNum_TW() As String = {"第一", "第二", "第三", "第四", "最後一個"}
    Public WeekNum_E() As String = {"1st", "2nd", "3rd", "4th", "Last"}

    ''' <summary>
    ''' Twenty-four hours where the index equals the hour, 0 to 23. The English entries are bare
    ''' numbers without a unit.
    ''' </summary>
    Public Hour_C() As String = {"0时", "1时", "2时", "3时", "4时", "5时", "6时", "7时", "8时", "9时", "10时", "11时", "12时", "13时", "14时", "15时", "16时", "17时", "18时", "19时", "20时", "21时", "22时", "23时"}
    Public Hour_TW() As String = {"0時", "1時", "2時", "3時", "4時", "5時", "6時", "7時", "8時", "9時", "10時", "11時", "12時", "13時", "14時", "15時", "16時", "17時", "18時", "19時", "20時", "21時", "22時", "23時"}
    Public Hour_E() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"}


    ''' <summary>
    ''' Thirty-one days of the month where the text is the index plus one. Index 30 is the 31st, a
    ''' day that not every month has.
    ''' </summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    ''' <summary>
    ''' English ordinals are written out for each entry. The suffixes st, nd and rd are used for 1,
    ''' 2, 3, 21, 22, 23 and 31, and th for the rest, including 11 to 13.
    ''' </summary>
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}
    ''' <summary>
    ''' Seven key functions: 0 is the Fn key itself, then 1 stop, 2 start, 3 manual, 4 auto, 5 close
    ''' and 6 open.
    ''' </summary>
    Public FnFunction_C() As String = {"Fn按键", "停机按键", "开机按键", "手动按键", "自动按键", "合闸按键", "分闸按键"}
    Public FnFunction_TW() As String = {"Fn按鍵", "停機按鍵", "開機按鍵", "手動按鍵", "自動按鍵", "合閘按鍵", "分閘按鍵"}
    Public FnFunction_E() As String = {"Fn Button", "Stop Button", "Start Button", "Manual Button", "Auto Button", "Close Button", "Open Button"}


    ''' <summary>
    ''' Index 0 is a single controller, 1 the main controller and 2 the redundant controller.
    ''' </summary>
    Public Main_Redundant_C() As String = {"单控制器", "主控控制器", "冗余控制器"}
    Public Main_Redundant_TW() As String = {"單控制器", "主控控制器", "冗餘控制器"}
    Public Main_Redundant_E() As String = {"Sole Module", "Main Module", "Redundant Module"}


    '-----------------------------------------------------------------------------------------

    Public Enum info_Text
        通讯失败
        读取数据失败
        写入数据失败
        文件类型错误
        打开文件时出错
        提示
        警告
        错误
        读取配置完成
        模块配置写入完成
        未连接
        已连接
        清除历史记录提示
        字符不存在_请选用其它字符
        误差太大_不能写入
        警告报警
        停机报警
        跳闸报警
        关于
        同样的设置已经存在输入口
        确认将配置写入模块_非专业人员请勿操作
        清除历史记录失败
        清除历史记录成功
        读取配置数据错误
        初始化配置文件不存在_请与厂家联系
        修改
        的默认配置后再重新起动
        初始化错误
        保存
        文件保存成功
        文件不存在
        缺少字库文件_请与厂家联系
        保存历史记录成功
        没有要保存的内容
        新建
        密码输入不一致
        密码错误或无权操作
        跳闸不停机
        字库不正确_请与厂家联系
        确定要取消
        读历史记录成功
        读历史记录失败
        开停机事件
        停机报警事件
        跳闸停机报警
        网络检测失败
        跳闸不停机报警
        输入显示内容
        输入站点信息
        退出
        输入传感器名称
        是否打开此应用程序
        打印完毕
        打印发生错误
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替
        输入维护报警显示字符串
        输出口备注显示字符串
        请选择正确的控制器型号
        传感器公共端是否已接地
        文件错误请与厂家联系
        该型号控制器的测试软件尚未上传
        网络连接超时
        输入显示内容9560
        跳闸报警2
        模块状态事件
        输入控制器描述
        确定删除该曲线吗
        请输入曲线名称
        该点的坐标不能小于前一个坐标点
        确定删除吗
        只能通过USB连接后写入
        通讯已连接是否读取配置
        只能放置半行
        确定这样操作
        恢复成功
        单位
    End Enum

    ''' <summary>
    ''' Message text for info_Text. The enum's 76 members map to the 76 entries here by position, 0
    ''' to 75, so info_Text_C(info_Text.单位) is the last entry. The enum name and the text need not
    ''' match: 未连接 at 10 holds communication-fault text, 新建 at 34 asks to confirm creating a new
    ''' module, and 退出 at 49 is the exit question. A new message must be appended at the same
    ''' position in the enum and in all three arrays.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误",
                                        "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ",
                                        " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败",
                                        "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!",
                                        "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机",
                                        "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警",
                                        "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替",
                                        "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号",
                                        "确定传感器公共端是否已接地!",
                                        "文件错误,请与厂家联系",
                                        "该型号控制器的测试软件尚未上传,请通知厂商添加!",
                                        "网络连接超时!",
                                        "输入显示内容,如：母排合闸失败",
                                        "跳闸报警",
                                        "模块状态",
                                        "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "确定这样操作?", "恢复成功!", "单位"}

    ''' <summary>
    ''' Traditional Chinese messages at the same 76 positions. Entry 12 joins two literals with
    ''' vbCrLf, so the clear-log warning shows on two lines. The English array splits that message
    ''' into three lines and also breaks entries 20, 54 and 71.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", _
                                       "已連接", "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", _
                                       "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件不存在", _
                                       "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", _
                                       "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", _
                                       "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", _
                                       "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", _
                                       "只能放置半行", "确定这样操作?", "恢復成功", "單位"}

    ''' <summary>
    ''' English messages at the same 76 positions. Entries 15, 16 and 17 are padded with spaces in
    ''' all three arrays, and the Chinese ones also space out their characters, so trimming or exact
    ''' matching on them must allow for the padding. Entries 66 and 69 read the same in English,
    ''' while the Chinese entry at 66 names the curve being deleted.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "An error occurs as the document is opened!", "Info", "Warn", "Error", _
                                      "Read configuration completed!", "Write configuration completed!", "COM Err", "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", _
                                      " SHUTDOWN ", " ELECTRICAL TRIP ", "About", "The options of the same hases already exist to input.", "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", _
                                      "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", _
                                      "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", "Trip and Stop", _
                                      "Network detect is failed!", " ELECTRICAL TRIP NOT SHUTDOWN", "Enter remarks(e.g. High Temp. Warn)", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", _
                                      "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Sure?", "Success!", "Unit"}


    '--------------------------------------------------------------------------------------------------------
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "输入口母排正常开机", "母排正常开机", "调度不带载开机", "调度带载开机", "需求开机", "孤岛开机", "保留", "保留", "保留"}
    ''' <summary>
    ''' Together with StartEvent_C and StartEvent_E, these are fourteen start and stop event causes,
    ''' 0 to 13. The causes are: 0 manual start, 1 and 2 manual and auto stop, 3 and 4 remote start
    ''' off and on load, 5 and 6 bus-normal starts, 7 and 8 scheduled starts, 9 demand and 10
    ''' island. Entries 11 to 13 are reserved.
    ''' </summary>
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "輸入口母排正常開機", "母排正常開機", "調度不帶載開機", "調度帶載開機", "需求開機", "孤島開機", "保留", "保留", "保留"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "RemoteStartOffLoad", "RemoteStart OnLoad", "Aux Bus OK Start", "Bus OK Startt", "Scheduled Off Load", "Scheduled On Load", "Demand Start", "Island Start", "Reserved", "Reserved", "Reserved"}


    ''' <summary>
    ''' Names 240 alarm positions, 0 to 239, in blocks of related faults, with reserved members
    ''' filling out each block. Bus faults take 0 to 15, new-energy faults 16 to 31, and five
    ''' sensors 32 to 51, where sensor n starts at 32 + 4(n - 1) in the order open, high, low,
    ''' error. The final member 总数 takes the value 240, one past the last alarm, which equals the
    ''' length of each AlarmStr array.
    ''' </summary>
    Public Enum AlarmEnum
        母排过压
        母排欠压
        母排过频
        母排欠频
        母排过流
        母排逆功率
        母排过功率
        母排逆相序
        母排缺相
        母排电压不平衡
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        新能源过压
        新能源欠压
        新能源过频
        新能源欠频
        新能源电压不平衡
        新能源过流
        新能源电流不平衡
        新能源逆相序
        新能源缺相
        新能源逆功率
        新能源过功率
        新能源接地故障
        保留7
        保留8
        保留9
        保留10
        传感器1开路
        传感器1高
        传感器1低
        传感器1错误
        传感器2开路
        传感器2高
        传感器2低
        传感器2错误
        传感器3开路
        传感器3高
        传感器3低
        传感器3错误
        传感器4开路
        传感器4高
        传感器4低
        传感器4错误
        传感器5开路
        传感器5高
        传感器5低
        传感器5错误
        电源过压
        电源欠压
        开机失败
        停机失败
        波形失真度高
        功率因数低
        新能源开关报警
        新能源合闸失败
        新能源分闸失败
        保留11
        保留12
        保留13
        逆变器1通信失败
        逆变器1报警
        逆变器2通信失败
        逆变器2报警
        逆变器3通信失败
        逆变器3报警
        逆变器4通信失败
        逆变器4报警
        ''' <summary>
        ''' The four inverters take two values each from 64: inverter n communication failure is 64
        ''' + 2(n - 1) and its alarm one more, so inverter 3 is 68 and 69. The BMS pair follows at
        ''' 72 and 73, then the converter pair at 74 and 75.
        ''' </summary>
        BMS通信失败
        BMS报警
        变流器通信失败报警
        变流器通信报警
        保留14
        保留15
        保留16
        保留17
        开关量输入口1
        开关量输入口2
        开关量输入口3
        开关量输入口4
        开关量输入口5
        开关量输入口6
        开关量输入口7
        开关量输入口8
        开关量输入口9
        开关量输入口10
        保留18
        保留19
        ''' <summary>
        ''' PLC function n is 91 + n, so PLC功能1 is 92 and PLC功能20 is 111. The digital input block
        ''' before it gives input n the value 79 + n, input 10 being 89, and two reserved members
        ''' follow it.
        ''' </summary>
        PLC功能1
        PLC功能2
        PLC功能3
        PLC功能4
        PLC功能5
        PLC功能6
        PLC功能7
        PLC功能8
        PLC功能9
        PLC功能10
        PLC功能11
        PLC功能12
        PLC功能13
        PLC功能14
        PLC功能15
        PLC功能16
        PLC功能17
        PLC功能18
        PLC功能19
        PLC功能20
        ''' <summary>
        ''' DIN16通信失败 is 112 and DIN16 input n is 112 + n, ending at 128 for input 16. DOUT16通信失败
        ''' follows at 129, and the fourteen reserved members 保留20 to 保留33 then take 130 to 143.
        ''' </summary>
        DIN16通信失败
        DIN16输入1
        DIN16输入2
        DIN16输入3
        DIN16输入4
        DIN16输入5
        DIN16输入6
        DIN16输入7
        DIN16输入8
        DIN16输入9
        DIN16输入10
        DIN16输入11
        DIN16输入12
        DIN16输入13
        DIN16输入14
        DIN16输入15
        DIN16输入16
        DOUT16通信失败
        保留20
        保留21
        保留22
        保留23
        保留24
        保留25
        保留26
        保留27
        保留28
        保留29
        保留30
        保留31
        保留32
        保留33
        ''' <summary>
        ''' AIN8通信失败 is 144. Each of the eight AIN8 sensors then takes three values, open, high and
        ''' low, so sensor n opens at 145 + 3(n - 1) and sensor 8 spans 166 to 168.
        ''' </summary>
        AIN8通信失败
        AIN8传感器1开路
        AIN8传感器1高
        AIN8传感器1低
        AIN8传感器2开路
        AIN8传感器2高
        AIN8传感器2低
        AIN8传感器3开路
        AIN8传感器3高
        AIN8传感器3低
        AIN8传感器4开路
        AIN8传感器4高
        AIN8传感器4低
        AIN8传感器5开路
        AIN8传感器5高
        AIN8传感器5低
        AIN8传感器6开路
        AIN8传感器6高
        AIN8传感器6低
        AIN8传感器7开路
        AIN8传感器7高
        AIN8传感器7低
        AIN8传感器8开路
        AIN8传感器8高
        ''' <summary>
        ''' After AIN8传感器8低 at 168, the reserved members 保留34 to 保留104 fill 169 to 239. In the
        ''' AlarmStr arrays, positions 169 to 172 hold PV-1 to PV-4 switch failure text instead, and
        ''' their reserved labels resume at 保留38. The lengths still match at 240, but names and text
        ''' differ at those four positions.
        ''' </summary>
        AIN8传感器8低
        保留34
        保留35
        保留36
        保留37
        保留38
        保留39
        保留40
        保留41
        保留42
        保留43
        保留44
        保留45
        保留46
        保留47
        保留48
        保留49
        保留50
        保留51
        保留52
        保留53
        保留54
        保留55
        保留56
        保留57
        保留58
        保留59
        保留60
        保留61
        保留62
        保留63
        保留64
        保留65
        保留66
        保留67
        保留68
        保留69
        保留70
        保留71
        保留72
        保留73
        保留74
        保留75
        保留76
        保留77
        保留78
        保留79
        保留80
        保留81
        保留82
        保留83
        保留84
        保留85
        保留86
        保留87
        保留88
        保留89
        保留90
        保留91
        保留92
        保留93
        保留94
        保留95
        保留96
        保留97
        保留98
        保留99
        保留100
        保留101
        保留102
        保留103
        保留104
        总数
    End Enum

    ''' <summary>
    ''' Simplified Chinese alarm text with 240 entries, one per AlarmEnum position, so
    ''' AlarmStr_C(AlarmEnum.开关量输入口10) is the entry at 89. Reserved slots carry their number in the
    ''' text, and the numbering jumps from 保留33 at 143 to 保留38 at 173 around the AIN8 and PV switch
    ''' entries.
    ''' </summary>
    Public AlarmStr_C() As String = {"母排过压", "母排欠压", "母排过频", "母排欠频", "母排过流", "母排逆功率", "母排过功率", "母排逆相序", "母排缺相", "母排电压不平衡", "保留1", "保留2", "保留3", "保留4", "保留5", "保留6", _
                                     "新能源过压", "新能源欠压", "新能源过频", "新能源欠频", "新能源电压不平衡", "新能源过流", "新能源电流不平衡", "新能源逆相序", "新能源缺相", "新能源逆功率", "新能源过功率", "新能源接地故障", "保留7", "保留8", "保留9", "保留10", _
                                     "传感器1开路", "传感器1高", "传感器1低", "传感器1错误", "传感器2开路", "传感器2高", "传感器2低", "传感器2错误", "传感器3开路", "传感器3高", "传感器3低", "传感器3错误", "传感器4开路", "传感器4高", "传感器4低", "传感器4错误", _
                                     "传感器5开路", "传感器5高", "传感器5低", "传感器5错误", "电源过压", "电源欠压", "开机失败", "停机失败", "波形失真度高", "功率因数低", "新能源开关报警", "新能源合闸失败", "新能源分闸失败", "保留11", "保留12", "保留13", _
                                     "逆变器1通信失败", "逆变器1报警", "逆变器2通信失败", "逆变器2报警", "逆变器3通信失败", "逆变器3报警", "逆变器4通信失败", "逆变器4报警", "BMS通信失败", "BMS报警", "变流器通信失败报警", "变流器通信报警", "保留14", "保留15", "保留16", "保留17", _
                                     "开关量输入口1", "开关量输入口2", "开关量输入口3", "开关量输入口4", "开关量输入口5", "开关量输入口6", "开关量输入口7", "开关量输入口8", "开关量输入口9", "开关量输入口10", "保留18", "保留19", _
                                     "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", _
                                     "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "DIN16通信失败", "DIN16输入1", "DIN16输入2", "DIN16输入3", "DIN16输入4", "DIN16输入5", "DIN16输入6", "DIN16输入7", "DIN16输入8", "DIN16输入9", "DIN16输入10", "DIN16输入11", _
                                     "DIN16输入12", "DIN16输入13", "DIN16输入14", "DIN16输入15", "DIN16输入16", "DOUT16通信失败", "保留20", "保留21", "保留22", "保留23", "保留24", "保留25", "保留26", "保留27", "保留28", "保留29", _
                                         "保留30", "保留31", "保留32", "保留33", "AIN8通信失败", "AIN8传感器1开路", "AIN8传感器1高", "AIN8传感器1低", "AIN8传感器2开路", "AIN8传感器2高", "AIN8传感器2低", "AIN8传感器3开路", "AIN8传感器3高", "AIN8传感器3低", "AIN8传感器4开路", "AIN8传感器4高", _
                                         "AIN8传感器4低", "AIN8传感器5开路", "AIN8传感器5高", "AIN8传感器5低", "AIN8传感器6开路", "AIN8传感器6高", "AIN8传感器6低", "AIN8传感器7开路", "AIN8传感器7高", "AIN8传感器7低", "AIN8传感器8开路", "AIN8传感器8高", _
                                         "AIN8传感器8低", "PV-1开关转换失败", "PV-2开关转换失败", "PV-3开关转换失败", "PV-4开关转换失败", _
                                    "保留38", "保留39", "保留40", "保留41", "保留42", "保留43", "保留44", "保留45", "保留46", "保留47", _
                                    "保留48", "保留49", "保留50", "保留51", "保留52", "保留53", "保留54", "保留55", "保留56", "保留57", _
                                    "保留58", "保留59", "保留60", "保留61", "保留62", "保留63", "保留64", "保留65", "保留66", "保留67", _
                                    "保留68", "保留69", "保留70", "保留71", "保留72", "保留73", "保留74", "保留75", "保留76", "保留77", _
                                    "保留78", "保留79", "保留80", "保留81", "保留82", "保留83", "保留84", "保留85", "保留86", "保留87", _
                                    "保留88", "保留89", "保留90", "保留91", "保留92", "保留93", "保留94", "保留95", "保留96", "保留97", _
                                    "保留98", "保留99", "保留100", "保留101", "保留102", "保留103", "保留104"}

    ''' <summary>
    ''' Traditional Chinese alarm text at the same 240 positions, with the same PV switch entries at
    ''' 169 to 172.
    ''' </summary>
    Public AlarmStr_TW() As String = {"母排過壓", "母排欠壓", "母排過頻", "母排欠頻", "母排過流", "母排逆功率", "母排過功率", "母排逆相序", "母排缺相", "母排電壓不平衡", "保留1", "保留2", "保留3", "保留4", "保留5", "保留6", _
                                       "新能源過壓", "新能源欠壓", "新能源過頻", "新能源欠頻", "新能源電壓不平衡", "新能源過流", "新能源電流不平衡", "新能源逆相序", "新能源缺相", "新能源逆功率", "新能源過功率", "新能源接地故障", "保留7", "保留8", "保留9", "保留10", _
                                       "傳感器1開路", "傳感器1高", "傳感器1低", "傳感器1錯誤", "傳感器2開路", "傳感器2高", "傳感器2低", "傳感器2錯誤", "傳感器3開路", "傳感器3高", "傳感器3低", "傳感器3錯誤", "傳感器4開路", "傳感器4高", "傳感器4低", "傳感器4錯誤", _
                                       "傳感器5開路", "傳感器5高", "傳感器5低", "傳感器5錯誤", "電源過壓", "電源欠壓", "起動失敗", "停機失敗", "波形失真度高", "功率因數低", "新能源開關報警", "新能源合閘失敗", "新能源分閘失敗", "保留11", "保留12", "保留13", _
                                       "逆變器1通信失敗", "逆變器1報警", "逆變器2通信失敗", "逆變器2報警", "逆變器3通信失敗", "逆變器3報警", "逆變器4通信失敗", "逆變器4報警", "BMS通信失敗", "BMS報警", "變流器通信失敗報警", "變流器通信報警", "保留14", "保留15", "保留16", "保留17", _
                                       "開關量輸入口1", "開關量輸入口2", "開關量輸入口3", "開關量輸入口4", "開關量輸入口5", "開關量輸入口6", "開關量輸入口7", "開關量輸入口8", "開關量輸入口9", "開關量輸入口10", "保留18", "保留19", _
                                          "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", _
                                          "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", "DIN16通信失敗", "DIN16輸入1", "DIN16輸入2", "DIN16輸入3", "DIN16輸入4", "DIN16輸入5", "DIN16輸入6", "DIN16輸入7", "DIN16輸入8", "DIN16輸入9", "DIN16輸入10", "DIN16輸入11", _
                                          "DIN16輸入12", "DIN16輸入13", "DIN16輸入14", "DIN16輸入15", "DIN16輸入16", "DOUT16通信失敗", "保留20", "保留21", "保留22", "保留23", "保留24", "保留25", "保留26", "保留27", "保留28", "保留29", _
                                         "保留30", "保留31", "保留32", "保留33", "AIN8通信失敗", "AIN8傳感器1開路", "AIN8傳感器1高", "AIN8傳感器1低", "AIN8傳感器2開路", "AIN8傳感器2高", "AIN8傳感器2低", "AIN8傳感器3開路", "AIN8傳感器3高", "AIN8傳感器3低", "AIN8傳感器4開路", "AIN8傳感器4高", _
                                          "AIN8傳感器4低", "AIN8傳感器5開路", "AIN8傳感器5高", "AIN8傳感器5低", "AIN8傳感器6開路", "AIN8傳感器6高", "AIN8傳感器6低", "AIN8傳感器7開路", "AIN8傳感器7高", "AIN8傳感器7低", "AIN8傳感器8開路", "AIN8傳感器8高", _
                                          "AIN8傳感器8低", "PV-1開關轉換失敗", "PV-2開關轉換失敗", "PV-3開關轉換失敗", "PV-4開關轉換失敗", _
                                       "保留38", "保留39", "保留40", "保留41", "保留42", "保留43", "保留44", "保留45", "保留46", "保留47", _
                                       "保留48", "保留49", "保留50", "保留51", "保留52", "保留53", "保留54", "保留55", "保留56", "保留57", _
                                       "保留58", "保留59", "保留60", "保留61", "保留62", "保留63", "保留64", "保留65", "保留66", "保留67", _
                                       "保留68", "保留69", "保留70", "保留71", "保留72", "保留73", "保留74", "保留75", "保留76", "保留77", _
                                       "保留78", "保留79", "保留80", "保留81", "保留82", "保留83", "保留84", "保留85", "保留86", "保留87", _
                                       "保留88", "保留89", "保留90", "保留91", "保留92", "保留93", "保留94", "保留95", "保留96", "保留97", _
                                       "保留98", "保留99", "保留100", "保留101", "保留102", "保留103", "保留104"}

    ''' <summary>
    ''' English alarm text at the same 240 positions. Every reserved slot reads just Reserved with
    ''' no number, so reserved positions can only be told apart by index. Positions 32 to 51 use
    ''' Flex. Sensor for the programmable sensors of the Chinese lists.
    ''' </summary>
    Public AlarmStr_E() As String = {"Bus Over Voltage", "Bus Under Voltage", "Bus Over Frequency", "Bus Under Frequency", "Bus Over Current", "Bus Reverse Power", "Bus Over Power", "Bus Reverse Phase", "Bus Loss Of Phase", "Bus Volt Unbalance",
                                      "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
                                      "NE Over Voltage", "NE Under Voltage", "NE Over Frequency", "NE Under Frequency", "NE Volt Unbalance", "NE Over Current", "NE Current Unbalance", "NE Reverse Phase", "NE Loss Of Phase", "NE Reverse Power", "NE Over Power", "NE Earth Fault",
                                      "Reserved", "Reserved", "Reserved", "Reserved",
                                      "Flex. Sensor 1 Open", "Flex. Sensor 1 High", "Flex. Sensor 1 Low", "Flex. Sensor 1 Wrong", "Flex. Sensor 2 Open", "Flex. Sensor 2 High", "Flex. Sensor 2 Low", "Flex. Sensor 2 Wrong", "Flex. Sensor 3 Open", "Flex. Sensor 3 High", "Flex. Sensor 3 Low", "Flex. Sensor 3 Wrong", "Flex. Sensor 4 Open", "Flex. Sensor 4 High", "Flex. Sensor 4 Low", "Flex. Sensor 4 Wrong",
                                      "Flex. Sensor 5 Open", "Flex. Sensor 5 High", "Flex. Sensor 5 Low", "Flex. Sensor 5 Wrong", "Power Over Volt", "Power Under Volt", "Fail to Start", "Fail to Stop", "THD High", "PF Low", "NE Breaker Alarm", "NE Close Failure", "NE Open Failure", "Reserved", "Reserved", "Reserved",
                                      "Inverter 1 Com Fail", "Inverter 1 Alarm", "Inverter 2 Com Fail", "Inverter 2 Alarm", "Inverter 3 Com Fail", "Inverter 3 Alarm", "Inverter 4 Com Fail", "Inverter 4 Alarm", "BMS Com Fail", "BMS Alarm", "Converter Com Fail", "Converter Alarm", "Reserved", "Reserved", "Reserved", "Reserved",
                                      "Digital Input 1", "Digital Input 2", "Digital Input 3", "Digital Input 4", "Digital Input 5", "Digital Input 6", "Digital Input 7", "Digital Input 8", "Digital Input 9", "Digital Input 10", "Reserved", "Reserved",
                                      "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16",
                                      "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", "DIN16 Com Fail", "DIN16 Input 1", "DIN16 Input 2", "DIN16 Input 3", "DIN16 Input 4", "DIN16 Input 5", "DIN16 Input 6", "DIN16 Input 7", "DIN16 Input 8", "DIN16 Input 9", "DIN16 Input 10", "DIN16 Input 11",
                                      "DIN16 Input 12", "DIN16 Input 13", "DIN16 Input 14", "DIN16 Input 15", "DIN16 Input 16", "DOUT16 Com Fail", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
                                      "Reserved", "Reserved", "Reserved", "Reserved", "AIN8 Com Fail", "AIN8 Sensor 1 Open", "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", "AIN8 Sensor 2 Open", "AIN8 Sensor 2 High", "AIN8 Sensor 2 Low", "AIN8 Sensor 3 Open", "AIN8 Sensor 3 High", "AIN8 Sensor 3 Low", "AIN8 Sensor 4 Open", "AIN8 Sensor 4 High",
                                      "AIN8 Sensor 4 Low", "AIN8 Sensor 5 Open", "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", "AIN8 Sensor 6 Open", "AIN8 Sensor 6 High", "AIN8 Sensor 6 Low", "AIN8 Sensor 7 Open", "AIN8 Sensor 7 High", "AIN8 Sensor 7 Low", "AIN8 Sensor 8 Open", "AIN8 Sensor 8 High",
                                      "AIN8 Sensor 8 Low", "PV-1 Switch Fail", "PV-2 Switch Fail", "PV-3 Switch Fail", "PV-4 Switch Fail",
                                      "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
                                      "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
                                      "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
                                      "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
                                      "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
                                      "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
                                      "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    '----------------------------------------------------------------

    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    ''' <summary>
    ''' Together with GensStatus_C and GensStatus_E, these are fifteen generator set states, 0 to
    ''' 14. Rest is 0, start steps are 1 to 8, normal running is 9, stop steps are 10 to 13 and stop
    ''' failure is 14. The list resembles PVState_* but differs in length and in meaning at several
    ''' indices; for example, 5 is the safe-running delay here and waiting for start there. The two
    ''' lists therefore cannot share an index.
    ''' </summary>
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    '--------------------
    Public Display_Item_C() As String = {"市电UA", "市电UB", "市电UC", "市电UAB", "市电UBC", "市电UCA", "市电频率",
                                         "发电UA", "发电UB", "发电UC", "发电UAB", "发电UBC", "发电UCA", "发电频率",
                                         "A相电流", "B相电流", "C相电流", "水温", "油压", "燃油位", "转速", "电池电压", "有功功率", "无功功率"}
    ''' <summary>
    ''' Twenty-four display items, 0 to 23. Mains voltages and frequency take 0 to 6 and generator
    ''' voltages and frequency 7 to 13 in the same order, so each generator item is its mains item
    ''' plus 7: UAB is 3 for mains and 10 for the generator. Phase currents take 14 to 16, and
    ''' engine readings and power 17 to 23.
    ''' </summary>
    Public Display_Item_TW() As String = {"市電UA", "市電UB", "市電UC", "市電UAB", "市電UBC", "市電UCA", "市電頻率", _
                                          "發電UA", "發電UB", "發電UC", "發電UAB", "發電UBC", "發電UCA", "發電頻率", _
                                          "A相電流", "B相電流", "C相電流", "水溫", "油壓", "燃油位", "轉速", "電池電壓", "有功功率", "無功功率"}
    Public Display_Item_E() As String = {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency", _
                                         "Gen UA", "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency", _
                                         "Current A", "Current B", "Current C", "Temperature", "Pressure", "Fuel Level", "Engine Speed", "Battery Voltage", "Active Power", "Reactive Power"}
    ''------------

    Public Mute_Item_C() As String = {"不静音", "仅按键静音", "静音"}
    ''' <summary>
    ''' Index 0 is no mute, 1 mutes by key press only, 2 mutes.
    ''' </summary>
    Public Mute_Item_TW() As String = {"不靜音", "僅按鍵靜音", "靜音"}
    Public Mute_Item_E() As String = {"No Mute", "Just Mute Press Key", "Mute"}
    '----------------------------
    Public CommSet_C() As String = {"MODBUS通信", "逆变器", "变流器"}
    ''' <summary>
    ''' Port use: 0 MODBUS communication, 1 inverter, 2 converter.
    ''' </summary>
    Public CommSet_TW() As String = {"MODBUS通信", "逆變器", "變流器"}
    Public CommSet_E() As String = {"MODBUS Comm.", "Inverter", "Converter"}


    ''' <summary>
    ''' The rate rises with the index, from 4800 at 0 to 19200 at 2, each one double the one before.
    ''' The text is language-neutral, so there is one array.
    ''' </summary>
    Public RS485BaudRate() As String = {"4800bit/s", "9600bit/s", "19200bit/s"}


    ''' <summary>
    ''' Index 0 is trip and stop, 1 is auxiliary mains failure.
    ''' </summary>
    Public AlarmAction_C() As String = {"跳闸停机", "辅助市电失败"}
    Public AlarmAction_TW() As String = {"跳閘停機", "輔助市電失敗"}
    Public AlarmAction_E() As String = {"Trip and Stop", "Auxiliary mains fail"}

    ''' <summary>
    ''' Governor output has two choices, 0 relays and 1 analogue. AvrOut_* below adds none at 0, so
    ''' the same choice is one index higher for AVR: internal analogue is 1 in GovOut but 2 in
    ''' AvrOut.
    ''' </summary>
    Public GovOut_C() As String = {"内部继电器", "内部模拟量"}
    Public GovOut_TW() As String = {"內部繼電器", "內部模擬量"}
    Public GovOut_E() As String = {"Internal Relays", "Internal Analogue"}
    Public AvrOut_C() As String = {"无", "内部继电器", "内部模拟量"}
    Public AvrOut_TW() As String = {"無", "內部繼電器", "內部模擬量"}
    Public AvrOut_E() As String = {"None", "Internal Relays", "Internal Analogue"}


    ''' <summary>
    ''' Index 0 is none, 1 adjusts to rated frequency, 2 adjusts to the centre point. AVR_* below
    ''' has the same layout with rated voltage at 1.
    ''' </summary>
    Public GOV_C() As String = {"无", "调整额定频率", "调整中心点"}
    Public GOV_TW() As String = {"無", "調整額定頻率", "調整中心點"}
    Public GOV_E() As String = {"None", "Adjust to Rated Frequency", "Adjust to Center Point"}

    Public AVR_C() As String = {"无", "调整额定电压", "调整中心点"}
    Public AVR_TW() As String = {"無", "調整額定電壓", "調整中心點"}
    Public AVR_E() As String = {"None", "Adjust to Rated Voltage", "Adjust to Center Point"}

    ''' <summary>
    ''' Thirteen measured values, 0 to 12, with the code leading each entry. Code 0 is not used, 1
    ''' to 8 are engine and supply readings, 9 to 11 are total active, reactive and apparent power,
    ''' and 12 is a PLC variable. The English entry at 0 carries a trailing space.
    ''' </summary>
    Public Function_C() As String = {"0 未使用", "1 发动机转速", "2 发动机温度", "3 机油压力", "4 燃油位", "5 可编程传感器1", "6 可编程传感器2", "7 电池电压", "8 充电机电压", "9 总有功功率", "10 总无功功率", "11 总视在功率", "12 PLC变量X1"}
    Public Function_TW() As String = {"0 未使用", "1 發動機轉速", "2 發動機溫度", "3 機油壓力", "4 燃油位", "5 可編程傳感器1", "6 可編程傳感器2", "7 電池電壓", "8 充電機電壓", "9 總有功功率", "10 總無功功率", "11 總視在功率", "12 PLC變量X1"}
    Public Function_E() As String = {"0 Not Used ", "1 Engine Speed", "2 Engine Temperature", "3 Engine Oil Pressure", "4 Fuel Level", "5 Flexible Sensor 1", "6 Flexible Senser 2", "7 Battery Voltage", "8 Charger Voltage", "9 Active Power", "10 Reactive Power", "11 Apparent Power", "12 PLC Variable X1"}
    ''' <summary>
    ''' Source choice: 0 not used, 1 to 5 programmable sensors with the index equal to the sensor
    ''' number, 6 communication.
    ''' </summary>
    Public PV_Sensor_Select_C() As String = {"不使用", "可编程传感器1", "可编程传感器2", "可编程传感器3", "可编程传感器4", "可编程传感器5", "通信"}
    Public PV_Sensor_Select_TW() As String = {"不使用", "可編程傳感器1", "可編程傳感器2", "可編程傳感器3", "可編程傳感器4", "可編程傳感器5", "通信"}
    Public PV_Sensor_Select_E() As String = {"Not Used", "Sensor 1", "Sensor 2", "Sensor 3", "Sensor 4", "Sensor 5", "Communication"}


    ''' <summary>
    ''' Active power control: 0 fixed power, 1 inverter control. PV_kvar_ControlType_* below inserts
    ''' power factor control at 1, so inverter control is index 1 for kW but index 2 for kvar.
    ''' </summary>
    Public PV_kW_ControlType_C() As String = {"固定功率", "逆变器控制"}
    Public PV_kW_ControlType_TW() As String = {"固定功率", "逆變器控制"}
    Public PV_kW_ControlType_E() As String = {"Fix Power", "Inverter Control"}

    Public PV_kvar_ControlType_C() As String = {"固定功率", "功率因数控制", "逆变器控制"}
    Public PV_kvar_ControlType_TW() As String = {"固定功率", "功率因數控制", "逆變器控制"}
    Public PV_kvar_ControlType_E() As String = {"Fix Power", "PF Control", "Inverter Control"}

    ''' <summary>
    ''' Index 0 is island mode and 1 means mains is present.
    ''' </summary>
    Public Load_Mode_C() As String = {"孤岛模式", "有市电"}
    Public Load_Mode_TW() As String = {"孤島模式", "有市電"}
    Public Load_Mode_E() As String = {"Island Mode", "Have Mains"}

    ''' <summary>
    ''' Eighty-three measured values, 0 to 82. Bus voltages and frequency take 0 to 6, and
    ''' new-energy values take 7 to 13 in the same order (bus item plus 7). Currents and earth
    ''' current take 14 to 17. Active, reactive and apparent power and power factor follow from 18
    ''' to 33 in four groups of four, each with three phases then total. Battery is at 35,
    ''' programmable sensor n at 35 + n, energy totals at 41 to 43, run hours at 47, start count at
    ''' 48, and AIN8 sensor n at 74 + n.
    ''' </summary>
    Public Str_SetSption_10_C() As String = {"母排Uab", "母排Ubc", "母排Uca", "母排Ua", "母排Ub", "母排Uc", "母排频率",
                                              "新能源Uab", "新能源Ubc", "新能源Uca", "新能源Ua", "新能源Ub", "新能源Uc", "新能源频率",
                                              "电流Ia", "电流Ib", "电流Ic", "接地电流",
                                              "A相有功功率", "B相有功功率", "C相有功功率", "总有功功率",
                                              "A相无功功率", "B相无功功率", "C相无功功率", "总无功功率",
                                              "A相视在功率", "B相视在功率", "C相视在功率", "总视在功率",
                                              "A相功率因数", "B相功率因数", "C相功率因数", "平均功率因数",
                                              "保留", "电池电压", "可编程传感器1", "可编程传感器2", "可编程传感器3", "可编程传感器4", "可编程传感器5",
                                              "累计电能kWh", "累计电能kvarh", "累计电能kVAh", "保留", "保留", "保留", "模块累计运行小时", "模块累计开机次数", "保留", "保留",
                                              "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
                                              "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留",
                                              "保留", "保留", "保留", "保留", "扩展AIN8传感器1", "扩展AIN8传感器2", "扩展AIN8传感器3", "扩展AIN8传感器4", "扩展AIN8传感器5", "扩展AIN8传感器6", "扩展AIN8传感器7", "扩展AIN8传感器8"}

    ''' <summary>
    ''' English list with the same 83 positions. Entry 35 reads Plant Battery, and the totals at 21,
    ''' 25 and 29 keep the same group order as the Chinese list.
    ''' </summary>
    Public Str_SetSption_10_E() As String = {"Bus UAB", "Bus UBC", "Bus UCA", "Bus UA", "Bus UB", "Bus UC", "Bus Frequency",
                                              "New Energy UAB", "New Energy UBC", "New Energy UCA", "New Energy UA", "New Energy UB", "New Energy UC", "New Energy Freq",
                                              "IA", "IB", "IC", "Earth Current",
                                              "A-phasee Active Power", "B-phasee Active Power", "C-phasee Active Power", "Total Active Power",
                                              "A-phasee ReactivePower", "B-phasee ReactivePower", "C-phasee ReactivePower", "Total Reactive  Power",
                                              "A-phasee ApparentPower", "B-phasee ApparentPower", "C-phasee ApparentPower", "Total Apparent Power",
                                              "A-phasee Power Factor", "B-phasee Power Factor", "C-phasee Power Factor", "Average Power Factor",
                                              "Reserved", "Plant Battery", "Flexible Sensor 1", "Flexible Sensor 2", "Flexible Sensor 3", "Flexible Sensor 4", "Flexible Sensor 5",
                                              "Total kWh", "Total kvarh", "Total kVAh", "Reserved", "Reserved", "Reserved", "Total Run Time", "Total Start Times", "Reserved", "Reserved",
                                              "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
                                              "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved",
                                              "Reserved", "Reserved", "Reserved", "Reserved", "Exp AIN8 Sensor 1", "Exp AIN8 Sensor 2", "Exp AIN8 Sensor 3", "Exp AIN8 Sensor 4", "Exp AIN8 Sensor 5", "Exp AIN8 Sensor 6", "Exp AIN8 Sensor 7", "Exp AIN8 Sensor 8"}

    ''' <summary>
    ''' Traditional Chinese list with the same 83 positions. The sensor entries at 36 to 40 and 75
    ''' to 82 use different wording from the simplified list but mean the same at each index.
    ''' </summary>
    Public Str_SetSption_10_TW() As String = {"母排Uab", "母排Ubc", "母排Uca", "母排Ua", "母排Ub", "母排Uc", "母排頻率", _
                                               "新能源Uab", "新能源Ubc", "新能源Uca", "新能源Ua", "新能源Ub", "新能源Uc", "新能源頻率", _
                                               "電流Ia", "電流Ib", "電流Ic", "接地電流", _
                                               "A相有功功率", "B相有功功率", "C相有功功率", "總有功功率", _
                                               "A相無功功率", "B相無功功率", "C相無功功率", "總無功功率", _
                                               "A相視在功率", "B相視在功率", "C相視在功率", "總視在功率", _
                                               "A相功率因數", "B相功率因數", "C相功率因數", "平均功率因數", _
                                                "保留", "電池電壓", "可程式設計感測器1", "可程式設計感測器2", "可程式設計感測器3", "可程式設計感測器4", "可程式設計感測器5", _
                                                "累計電能kWh", "累計電能kvarh", "累計電能kVAh", "保留", "保留", "保留", "模組累計運行小時", "模組累計開機次數", "保留", "保留", _
                                                "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                                                "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
                                                "保留", "保留", "保留", "保留", "擴展AIN8感測器1", "擴展AIN8感測器2", "擴展AIN8感測器3", "擴展AIN8感測器4", "擴展AIN8感測器5", "擴展AIN8感測器6", "擴展AIN8感測器7", "擴展AIN8感測器8"}

End Module
