' Holds the fixed display text for the 8510 parameter set as public string arrays: option lists
' for settings, names of states, input and output functions, sensor curves, engine types, dialog
' messages and alarm names. Nearly every list comes as three arrays with the suffixes _C, _TW and
' _E, holding simplified Chinese, traditional Chinese and English text. The three arrays of a set
' are parallel, so one zero-based position names the same item in every language. MSCBaudRate is
' the only list with a single language-neutral array. Nothing here reads or changes the arrays;
' they are filled by their initialisers. Position is the only thing that ties an entry to its
' meaning and to its translations, so wording may change but entries must not be moved, inserted
' or dropped unless every later item is renumbered in all three languages.
Partial Module ParaSet_8510

    ''' <summary>
    ''' Eight alarm action levels at positions 0 to 7, with 0 meaning no action and 7 meaning alarm
    ''' shutdown. Positions 3 and 4 are the two safety variants (trip, then trip with stop), and 5
    ''' and 6 are the plain trip variants in the same pairing. The three arrays must keep the same
    ''' length: an extra entry in only one language would give that language a choice the others
    ''' cannot display.
    ''' </summary>
    Public Action_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸", "跳闸停机", "报警停机"}
    ''' <summary>
    ''' Same eight actions in traditional characters. Any change of meaning made in Action_C has to
    ''' be made at the same position here and in Action_E, because nothing but position links them.
    ''' </summary>
    Public Action_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘", "跳閘停機", "報警停機"}
    ''' <summary>
    ''' English wording of the eight actions. Here position 4 reads "Safety Stop" and 6 "Trip and
    ''' Stop", and these are the texts ActionStr_E repeats word for word.
    ''' </summary>
    Public Action_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}

    ''' <summary>
    ''' Same eight positions and meanings as Action. The two sets differ only in the Chinese lists
    ''' at positions 5 and 6, where the text gains the alarm suffix. Worked example: position 6 is
    ''' "跳闸停机" in Action_C but "跳闸停机报警" in ActionStr_C, while both English arrays give "Trip and
    ''' Stop". Positions 0 to 4 and 7 are character-for-character the same as in Action.
    ''' </summary>
    Public ActionStr_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸报警", "跳闸停机报警", "报警停机"}
    Public ActionStr_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘報警", "跳閘停機報警", "報警停機"}
    ''' <summary>
    ''' English entries are identical to Action_E, so choosing between Action and ActionStr matters
    ''' only for the Chinese output.
    ''' </summary>
    Public ActionStr_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}

    ''' <summary>
    ''' Two choices, 0 for the controller and 1 for the ECU. "ECU" is left untranslated in all three
    ''' arrays, so only position 0 carries language-specific text.
    ''' </summary>
    Public ChargerSelect_C() As String = {"控制器", "ECU"}
    Public ChargerSelect_TW() As String = {"控制器", "ECU"}
    Public ChargerSelect_E() As String = {"Controller", "ECU"}

    ''' <summary>
    ''' Three operating modes in the order Stop, Manual, Auto. MutiMode further down lists modes in
    ''' a different order (Test, Auto, Manual, Stop), so a position cannot be carried between the
    ''' two lists. For example, Auto is 2 here but 1 there.
    ''' </summary>
    Public SDModule_C() As String = {"停机模式", "手动模式", "自动模式"}
    Public SDModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Three language choices: simplified Chinese at 0, English at 1 and other at 2. Each array
    ''' translates the labels only. The traditional list still names simplified Chinese at position
    ''' 0, and the English list calls it just "Chinese", so position 0 means the same language in
    ''' every array.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其他"}
    Public Language_TW() As String = {"簡體中文", "英文", "其他"}
    Public Language_E() As String = {"Chinese", "English", "Other"}

    ''' <summary>
    ''' Four wiring schemes: 3-phase 4-wire, 3-phase 3-wire, 2-phase 3-wire and single phase at 0 to
    ''' 3. The wiring code in parentheses (3P4W, 3P3W, 2P3W, 1P2W) is kept unchanged in every
    ''' language. That code is the quickest way to check that the three arrays still agree position
    ''' by position.
    ''' </summary>
    Public MainsType_C() As String = {"3相4线(3P4W)", "3相3线(3P3W)", "2相3线(2P3W)", "单相(1P2W)"}
    Public MainsType_TW() As String = {"3相4綫(3P4W)", "3相3綫(3P3W)", "2相3綫(2P3W)", "單相(1P2W)"}
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
    ''' <summary>
    ''' Two choices: 0 is AMF and 1 is display only. "AMF" is not translated in any array, so only
    ''' position 1 differs between languages.
    ''' </summary>
    Public MainsOption_C() As String = {"AMF", "仅显示"}
    Public MainsOption_TW() As String = {"AMF", "僅顯示"}
    Public MainsOption_E() As String = {"AMF", "Display only"}

    ''' <summary>
    ''' Two choices: 0 checks and 1 does not check. The sense is the reverse of Enable further down,
    ''' where 0 is the "off" choice. Here the active choice sits at position 0.
    ''' </summary>
    Public GensOption_C() As String = {"检测", "不检测"}
    Public GensOption_TW() As String = {"檢測", "不檢測"}
    Public GensOption_E() As String = {"Check", "No Check"}
    ''' <summary>
    ''' Two delay characteristics: 0 is a definite (fixed) time and 1 is inverse definite minimum
    ''' time. The English text at 1 spells out the IDMT abbreviation, while the Chinese lists name
    ''' the inverse-time delay directly.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}

    ''' <summary>
    ''' Three display themes: default at 0, OEM plant at 1 and terminal or end user at 2. "OEM"
    ''' stays untranslated in the Chinese arrays.
    ''' </summary>
    Public UserPageSelect_C() As String = {"默认主题", "OEM工厂主题", "终端用户主题"}
    Public UserPageSelect_TW() As String = {"默認主題", "OEM工廠主題", "終端用戶主題"}
    Public UserPageSelect_E() As String = {"Default Theme", "OEM Plant Theme", "Terminal Users Theme"}
    ''' <summary>
    ''' Two-entry action list: warning at 0 and shutdown at 1. These positions do not match Action,
    ''' where warning is 1 and shutdown is 7, so a value meant for one of these lists must not be
    ''' read against the other.
    ''' </summary>
    Public ActionType_C() As String = {"警告", "报警停机"}
    Public ActionType_TW() As String = {"警告", "報警停機"}
    Public ActionType_E() As String = {"Warning", "Shutdown"}

    ''' <summary>
    ''' Labels for phases A, B and C at positions 0 to 2. The simplified and traditional arrays are
    ''' identical because the strings use only characters that are the same in both scripts.
    ''' </summary>
    Public CT_C() As String = {"A相", "B相", "C相"}
    Public CT_TW() As String = {"A相", "B相", "C相"}
    Public CT_E() As String = {"Phase A", "Phase B", "Phase C"}

    ''' <summary>
    ''' Sixteen engine sequence states at positions 0 to 15. They run from at rest (0) through
    ''' pre-heat, fuel, cranking, crank rest, safety delay, idle and warm-up to normal running (9).
    ''' They then run down through cooling, stop idle, energise-to-stop hold, waiting for stop,
    ''' failed to stop (14) and after-stop delay (15). GensStatus near the end repeats the first
    ''' fifteen states in the same order with longer wording, but has no entry 15.
    ''' </summary>
    Public EngState_C() As String = {"待机", "预热延时", "燃油输出", "起动延时", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后延时"}
    Public EngState_TW() As String = {"待機", "預熱延時", "燃油輸出", "起動延時", "起動間隔", "安全延時", "開機怠速", "高速暖機", "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後延時"}
    ''' <summary>
    ''' English names of the sixteen states; "ETS Hold" at position 12 corresponds to the
    ''' energise-to-stop entry in the Chinese lists.
    ''' </summary>
    Public EngState_E() As String = {"At Rest", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Waiting for Load", "Normal Running", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", "Failed To Stop", "After Stop"}

    ''' <summary>
    ''' Eight breaker states in two halves of four. Positions 0 to 3 are the closing path:
    ''' synchronizing, close delay, waiting for the closed input, closed. Positions 4 to 7 are the
    ''' opening path: ramping off load, open delay, waiting for the opened input, opened. The second
    ''' half mirrors the first, so position n + 4 is the opening counterpart of closing step n for n
    ''' from 1 to 3.
    ''' </summary>
    Public ATSState_C() As String = {"正在同步", "合闸延时", "等待合闸输入", "已合闸", "正在卸载", "分闸延时", "等待分闸输入", "已分闸"}
    Public ATSState_TW() As String = {"正在同步", "合閘延時", "等待合閘輸入", "已合閘", "正在卸載", "分閘延時", "等待分閘輸入", "已分閘"}
    Public ATSState_E() As String = {"Synchronizing", "Closing ", "Wait For Closed", "Closed", "Ramp off-Load", "Opening", "Wait for Opened", "Opened"}

    ''' <summary>
    ''' Four remote start states. Position 0 is the idle case, given as "无" in Chinese and "Invalid"
    ''' in English, followed by start delay (1), return or stop delay (2) and waiting for the set to
    ''' be ready (3).
    ''' </summary>
    Public RemoteState_C() As String = {"无", "开机延时", "停机延时", "等待机组就绪"}
    Public RemoteState_TW() As String = {"無", "開機延時", "停機延時", "等待機組就緒"}
    Public RemoteState_E() As String = {"Invalid", "Start Delay", "Return Delay", "Waiting Ready"}


    ''' <summary>
    ''' Four mains states in pairs: 0 mains normal, 1 normal delay, 2 mains abnormal, 3 abnormal
    ''' delay. Even positions are the settled conditions and each odd position is the delay entry
    ''' that belongs to the condition before it.
    ''' </summary>
    Public MainsState_C() As String = {"市电正常", "市电正常延时", "市电异常", "市电异常延时"}
    Public MainsState_TW() As String = {"市電正常", "市電正常延時", "市電異常", "市電異常延時"}
    Public MainsState_E() As String = {"Mains OK", "Normal Delay", "Mains Abnormal", "Abnormal Delay"}

    ''' <summary>
    ''' Three electrical output kinds of a sensor. Each string starts with its own position digit: 0
    ''' resistance, 1 current, 2 voltage. The digit shown to the user therefore equals the array
    ''' position, and it would stop doing so if an entry were inserted.
    ''' </summary>
    Public Sensor_Out_Type_C() As String = {"0 电阻型", "1 电流型", "2 电压型"}
    Public Sensor_Out_Type_TW() As String = {"0 電阻型", "1 電流型", "2 電壓型"}
    Public Sensor_Out_Type_E() As String = {"0 Resistance", "1 Current", "2 Voltage"}
    ''' <summary>
    ''' Four sensor kinds: not used at 0, then temperature, pressure and level at 1 to 3. The three
    ''' kinds carry the same names as the three curve lists Temperature, Pressure and Level further
    ''' down.
    ''' </summary>
    Public Sensor_Type_C() As String = {"不使用", "温度传感器", "压力传感器", "液位传感器"}
    Public Sensor_Type_TW() As String = {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器"}
    Public Sensor_Type_E() As String = {"None", "Temperature Sensor", "Pressure Sensor", "Level Sensor"}
    ''' <summary>
    ''' Three-entry action list that puts "None" last: warning 0, shutdown 1, none 2. In Action,
    ''' none is position 0, so position 0 here is an active warning rather than no action.
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无"}
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無"}
    Public Sensor_Action_E() As String = {"Warning", "Shutdown", "None"}
    ''' <summary>
    ''' Input polarity: 0 means the input becomes active when its contact closes, 1 when it opens.
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' When an input is allowed to act: from the end of the safety delay (0), from the start of
    ''' cranking (1), always (2), or never (3). Position 3 switches the input off entirely.
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    Public InputRanage_TW() As String = {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    Public InputRanage_E() As String = {"From Safety On", "From Starting", "Always", "Never"}
    ''' <summary>
    ''' Two stop behaviours on high temperature: 0 stops at once, 1 stops after a cooling-down run.
    ''' </summary>
    Public HighTempSD_Action_C() As String = {"立即停机", "散热停机"}
    Public HighTempSD_Action_TW() As String = {"立即停機", "散熱停機"}
    Public HighTempSD_Action_E() As String = {"Immediate Stop", "Cooling Down"}
    ''' <summary>
    ''' Output contact type: 0 is normally open and 1 normally closed. The English array shortens
    ''' these to "Open" and "Close".
    ''' </summary>
    Public OutputType_C() As String = {"常开输出", "常闭输出"}
    Public OutputType_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputType_E() As String = {"Open", "Close"}
    ''' <summary>
    ''' Output sense: 0 closes the contact when the condition is inactive and 1 closes it when
    ''' active. The English array gives only "Invalid" and "Valid", so the Chinese strings carry the
    ''' fuller meaning of each position.
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    Public Av_TW() As String = {"無效時閉合", "有效時閉合"}
    Public Av_E() As String = {"Invalid", "Valid"}
    ''' <summary>
    ''' Two load states: 0 is off load and 1 on load.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}
    ''' <summary>
    ''' Two time bases: running time at 0 and calendar date at 1. These arrays are declared in the
    ''' order _C, _E, _TW, unlike the rest. That has no effect, because each array is a separate
    ''' field reached by its own name.
    ''' </summary>
    Public TimeType_C() As String = {"运行时间", "日期"}
    Public TimeType_E() As String = {"Running Time", "Date"}
    Public TimeType_TW() As String = {"運行時間", "日期"}

    ''' <summary>
    ''' Three maintenance actions: warning 0, shutdown 1, trip and stop 2. Load_Action below uses
    ''' the same first three positions.
    ''' </summary>
    Public Maintenance_Action_C() As String = {"警告", "报警停机", "跳闸停机"}
    Public Maintenance_Action_TW() As String = {"警告", "報警停機", "跳閘停機"}
    Public Maintenance_Action_E() As String = {"Warning", "Shutdown", "Trip And Stop"}

    ''' <summary>
    ''' Four load actions. Positions 0 to 2 match Maintenance_Action, and position 3 adds a trip
    ''' without stopping. The English text names position 2 "ELE Trip", while the Chinese lists call
    ''' it trip and stop, the same action as Maintenance_Action position 2. Position 3 is the trip
    ''' that leaves the engine running.
    ''' </summary>
    Public Load_Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机"}
    Public Load_Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機"}
    Public Load_Action_E() As String = {"Warning", "Shutdown", "ELE Trip", "Trip"}

    ''' <summary>
    ''' Role of a set: 0 obeys (the standby set) and 1 is the master.
    ''' </summary>
    Public Master_Obey_C() As String = {"备机", "主机"}
    Public Master_Obey_TW() As String = {"備機", "主機"}
    Public Master_Obey_E() As String = {"Obey", "Master"}
    ''' <summary>
    ''' Two actions for the asynchronous check: none 0, warning 1. These two positions agree with
    ''' positions 0 and 1 of Action.
    ''' </summary>
    Public Action_AsyCheck_C() As String = {"无", "警告"}
    Public Action_AsyCheck_TW() As String = {"無", "警告"}
    Public Action_AsyCheck_E() As String = {"None", "Warning"}

    ''' <summary>
    ''' Three actions: none 0, warning 1, trip without stop 2. Only positions 0 and 1 line up with
    ''' Action. Position 2 here corresponds to nothing at position 2 of Action, where 2 is the block
    ''' action.
    ''' </summary>
    Public Action_ModelLess_C() As String = {"无", "警告", "跳闸不停机"}
    Public Action_ModelLess_TW() As String = {"無", "警告", "跳闸不停机"}
    Public Action_ModelLess_E() As String = {"None", "Warning", "Trip"}
    ''' <summary>
    ''' Two start policies for several sets: 0 starts all of them and 1 starts sets according to
    ''' load. The English strings end with a trailing space that is part of the text, so any exact
    ''' string comparison on them has to include it.
    ''' </summary>
    Public Action_StartOption_C() As String = {"全部开机", "按需求开机"}
    Public Action_StartOption_TW() As String = {"全部開機", "按需求開機"}
    Public Action_StartOption_E() As String = {"Start All Sets ", "Start Sets as Load "}
    ''' <summary>
    ''' Four bus bit rates in falling order: 0 is 500, 1 is 250, 2 is 125 and 3 is 50 kBit/s, each
    ''' rate half or less of the one before. This is the only list without _C, _TW and _E variants,
    ''' so the same text serves every language.
    ''' </summary>
    Public MSCBaudRate() As String = {"500 kBit/s", "250 kBit/s", "125 kBit/s", "50 kBit/s"}
    ''' <summary>
    ''' Two choices named JZMode: 0 is generator power as a percentage and 1 is available power.
    ''' </summary>
    Public JZMode_C() As String = {"机组功率(%)", "可用功率"}
    Public JZMode_TW() As String = {"機組功率(%)", "可用功率"}
    Public JZMode_E() As String = {"Gen Power(%)", "Available Power"}
    ''' <summary>
    ''' Four load control modes: generator (0), mains (1), takeover (2) and load control (3). The
    ''' English strings are single words, while the Chinese ones add the word for control mode.
    ''' </summary>
    Public LoadMode_C() As String = {"发电控制模式", "市电控制模式", "负载接收模式", "负载控制模式"}
    Public LoadMode_TW() As String = {"發電控制模式", "市電控制模式", "負載接收模式", "負載控制模式"}
    Public LoadMode_E() As String = {"Gen", "Mains", "Takeover", "Load Control"}

    ''' <summary>
    ''' Two active power output modes: 0 is fixed export and 1 a frequency-to-power characteristic.
    ''' varOutputMode below keeps the same position 0 text.
    ''' </summary>
    Public PowerOutputMode_C() As String = {"恒功率", "频率-功率"}
    Public PowerOutputMode_TW() As String = {"恒功率", "頻率-功率"}
    Public PowerOutputMode_E() As String = {"Fixed Export", "Freq-Power"}

    ''' <summary>
    ''' Two reactive power output modes. Position 0 is the same fixed-export text as in
    ''' PowerOutputMode in every language. Only position 1 differs, using a voltage-to-power
    ''' characteristic instead of frequency-to-power.
    ''' </summary>
    Public varOutputMode_C() As String = {"恒功率", "电压-功率"}
    Public varOutputMode_TW() As String = {"恒功率", "電壓-功率"}
    Public varOutputMode_E() As String = {"Fixed Export", "Voltage-Power"}
    ''' <summary>
    ''' Generic on/off pair: 0 disable, 1 enable. Position 1 always means the feature is on, so the
    ''' position reads the same way a false/true flag would.
    ''' </summary>
    Public Enable_C() As String = {"不使能", "使能"}
    Public Enable_TW() As String = {"不使能", "使能"}
    Public Enable_E() As String = {"Disable", "Enable"}

    ''' <summary>
    ''' Three USB storage states: normal 0, disconnected 1, error 2. The Chinese text is identical
    ''' to USBStatus at the end of the module; only the English wording of the two lists differs.
    ''' </summary>
    Public UDisk_C() As String = {"正常", "未连接", "错误"}
    Public UDisk_TW() As String = {"正常", "未連接", "錯誤"}
    Public UDisk_E() As String = {"Nomal", "Disconnected", "Error"}
    ''' <summary>
    ''' Seventy engine types at positions 0 to 69. Each string starts with a two-digit code equal to
    ''' its position, so entry 37 begins "37" and the last begins "69". Inserting or deleting an
    ''' entry would leave every later code one off from its position. A new type therefore belongs
    ''' in a slot marked 保留 (reserved), such as 12, 16, 18, 23, 24, 28 to 31, 38, 39 or 42. Position
    ''' 0 is the non-electronic engine, 1 the generic electronic engine and 69 the generic Tier4
    ''' set.
    ''' </summary>
    Public EngineType_C() As String = { _
    "00 非电喷机组", "01 通用电喷机组", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", _
    "05 CUMMINS-QST-Modbus", _
    "06 CUMMINS-QSX-Modbus", _
    "07 CUMMINS-CM570", _
    "08 CUMMINS-CM850-PCC13X", _
    "09 CUMMINS-QSZ13", _
    "10 PERKINS", _
    "11 PERKINS-1100", _
    "12 保留", _
    "13 HANGINE-DV210", _
    "14 VOLVO", _
    "15 VOLVO-EMS2", _
    "16 保留", _
    "17 VOLVO-EDC4", _
    "18 保留", _
    "19 SCANIA-S8", _
    "20 SCANIA-S6", _
    "21 SCANIA-KW2000", _
    "22 SCANIA-KW2K-COO", _
    "23 保留", _
    "24 保留", _
    "25 JOHN DEERE", _
    "26 MTU-ADEC", _
    "27 MTU-ADEC-SAM", _
    "28 保留", _
    "29 保留", _
    "30 保留", _
    "31 保留", _
    "32 BOSCH", _
    "33 KING BAND", _
    "34 GTSC1", _
    "35 NTSC1", _
    "36 YUCHAI", _
    "37 WEICHAI", _
    "38 保留", _
    "39 保留", _
    "40 SDEC", _
    "41 CAMC", _
    "42 保留", _
    "43 HATZ", _
    "44 保留", _
    "45 DEUTZ-EMR2", _
    "46 DEUTZ-EMR3", _
    "47 保留", _
    "48 WEICHAI-WISE", _
    "49 保留", _
    "50 WWD-PG+", _
    "51 ANGLE", _
    "52 保留", _
    "53 CUMMINS-CM2150", _
    "54 CUMMINS-CM2880", _
    "55 保留", _
    "56 IVECO", _
    "57 保留", _
    "58 ISUZU", _
    "59 保留", _
    "60 FPT", _
    "61 保留", _
    "62 YTO", _
    "63 保留", _
    "64 CAT", _
    "65 保留", _
    "66 STEYR", _
    "67 保留", _
    "68 GTSC1-TIER4", _
    "69 通用TIER4机组"}

    ''' <summary>
    ''' Same seventy codes in traditional characters. Only the Chinese words (positions 0, 1, 69 and
    ''' the reserved marker) differ from EngineType_C; the Latin-letter type names are kept
    ''' character for character, so the reserved slots line up across all three arrays.
    ''' </summary>
    Public EngineType_TW() As String = { _
   "00 非電噴機組", "01 通用電噴機組", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", _
   "05 CUMMINS-QST-Modbus", _
   "06 CUMMINS-QSX-Modbus", _
   "07 CUMMINS-CM570", _
    "08 CUMMINS-CM850-PCC13X", _
    "09 CUMMINS-QSZ13", _
   "10 PERKINS", _
   "11 PERKINS-1100", _
   "12 保留", _
   "13 HANGINE-DV210", _
   "14 VOLVO", _
    "15 VOLVO-EMS2", _
   "16 保留", _
   "17 VOLVO-EDC4", _
   "18 保留", _
   "19 SCANIA-S8", _
   "20 SCANIA-S6", _
   "21 SCANIA-KW2000", _
   "22 SCANIA-KW2K-COO", _
    "23 保留", _
    "24 保留", _
   "25 JOHN DEERE", _
    "26 MTU-ADEC", _
    "27 MTU-ADEC-SAM", _
   "28 保留", _
   "29 保留", _
   "30 保留", _
   "31 保留", _
   "32 BOSCH", _
    "33 KING BAND", _
   "34 GTSC1", _
    "35 NTSC1", _
    "36 YUCHAI", _
   "37 WEICHAI", _
    "38 保留", _
    "39 保留", _
    "40 SDEC", _
    "41 CAMC", _
   "42 保留", _
   "43 HATZ", _
    "44 保留", _
    "45 DEUTZ-EMR2", _
    "46 DEUTZ-EMR3", _
    "47 保留", _
    "48 WEICHAI-WISE", _
   "49 保留", _
   "50 WWD-PG+", _
    "51 ANGLE", _
    "52 保留", _
    "53 CUMMINS-CM2150", _
    "54 CUMMINS-CM2880", _
    "55 保留", _
    "56 IVECO", _
    "57 保留", _
    "58 ISUZU", _
    "59 保留", _
    "60 FPT", _
    "61 保留", _
    "62 YTO", _
    "63 保留", _
    "64 CAT", _
    "65 保留", _
    "66 STEYR", _
    "67 保留", _
    "68 GTSC1-TIER4", _
    "69 通用TIER4機組"}
    ''' <summary>
    ''' English version of the seventy engine types. The reserved slots read "Reserved" at exactly
    ''' the same positions as 保留 in the Chinese arrays: 23 slots in all, from 12 up to 67.
    ''' </summary>
    Public EngineType_E() As String = { _
    "00 Conventional Engine", "01 Generic J1939", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", _
    "05 CUMMINS-QST-Modbus", _
    "06 CUMMINS-QSX-Modbus", _
    "07 CUMMINS-CM570", _
    "08 CUMMINS-CM850-PCC13X", _
    "09 CUMMINS-QSZ13", _
     "10 PERKINS", _
   "11 PERKINS-1100", _
   "12 Reserved", _
   "13 HANGINE-DV210", _
   "14 VOLVO", _
   "15 VOLVO-EMS2", _
   "16 Reserved", _
   "17 VOLVO-EDC4", _
   "18 Reserved", _
   "19 SCANIA-S8", _
   "20 SCANIA-S6", _
   "21 SCANIA-KW2000", _
   "22 SCANIA-KW2K-COO", _
   "23 Reserved", _
   "24 Reserved", _
    "25 JOHN DEERE", _
    "26 MTU-ADEC", _
    "27 MTU-ADEC-SAM", _
   "28 Reserved", _
   "29 Reserved", _
   "30 Reserved", _
   "31 Reserved", _
   "32 BOSCH", _
    "33 KING BAND", _
    "34 GTSC1", _
    "35 NTSC1", _
    "36 YUCHAI", _
   "37 WEICHAI", _
    "38 Reserved", _
    "39 Reserved", _
    "40 SDEC", _
    "41 CAMC", _
   "42 Reserved", _
   "43 HATZ", _
    "44 Reserved", _
    "45 DEUTZ-EMR2", _
    "46 DEUTZ-EMR3", _
    "47 Reserved", _
    "48 WEICHAI-WISE", _
   "49 Reserved", _
   "50 WWD-PG+", _
    "51 ANGLE", _
    "52 Reserved", _
    "53 CUMMINS-CM2150", _
    "54 CUMMINS-CM2880", _
    "55 Reserved", _
    "56 IVECO", _
    "57 Reserved", _
    "58 ISUZU", _
    "59 Reserved", _
    "60 FPT", _
    "61 Reserved", _
    "62 YTO", _
    "63 Reserved", _
    "64 CAT", _
    "65 Reserved", _
    "66 STEYR", _
    "67 Reserved", _
    "68 GTSC1-TIER4", _
   "69 Generic Tier4"}

    ''' <summary>
    ''' Sixteen temperature sensor curves, codes 00 to 15 equal to positions. 00 is not used and 01
    ''' to 03 are user-defined curves for resistance, 4-20 mA and 0-5 V inputs. 04 to 12 are fixed
    ''' named curves and 13 to 15 are reserved. The first four entries match Pressure and Level, but
    ''' later positions do not: position 10 is a PT100 element here, a 5 bar curve in Pressure and
    ''' reserved in Level.
    ''' </summary>
    Public Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public Temperature_E() As String = {"00 Not Used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 VDO", "05 CURTIS", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Sixteen pressure sensor curves, again with codes 00 to 15 equal to positions and the same
    ''' user-defined entries at 01 to 03. Several named curves appear at more than one range: 10 bar
    ''' at 04 and 06, 5 bar at 10 and 11, 7 bar at 12. Only position 15 is reserved.
    ''' </summary>
    Public Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 保留"}
    Public Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 保留"}
    Public Pressure_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 VDO 10Bar", "05 CURTIS", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 Reserved"}

    ''' <summary>
    ''' Sixteen level sensor curves with the same first four entries as the other curve lists. There
    ''' are only two fixed curves (04 and 05), and 06 to 15 are reserved so that all three curve
    ''' lists keep a length of sixteen.
    ''' </summary>
    Public Level_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 自定义0-5V曲线", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Level_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 自定義0-5V曲綫", "04 SGD", "05 SGH", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Level_E() As String = {"00 Not used", "01 User Config(Res)", "02 User Config(4-20mA)", "03 User Config(0-5V)", "04 SGD", "05 SGH", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' One hundred functions that a digital input can take, codes 00 to 99 equal to positions. 00
    ''' is a user-configured input. Reserved slots are 01, 24, 25, 35, 55, 76, 77 and 82 to 99.
    ''' Related choices are not always adjacent: auto mode appears at 17 and again at 79, with
    ''' manual at 78 and stop at 80. Maintenance timers 1 to 3 are reset by 73 to 75.
    ''' </summary>
    Public Input_10_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 60Hz有效", "05 灯测试", "06 面板按键禁止", _
                                     "07 冗余控制器有效", "08 怠速模式", "09 自动停机禁止", "10 自动开机禁止", "11 定时开机禁止", "12 发电合闸输出禁止", "13 发电合闸状态输入", _
                                     "14 发电带载禁止", "15 市电合闸状态输入", "16 市电带载禁止", "17 自动模式输入", "18 自动模式禁止", "19 静态并联模式", "20 黑起动输入", _
                                     "21 报警停机禁止", "22 仪表模式", "23 非并联模式", "24 保留", "25 保留", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", _
                                     "29 远程开机(不带载)", "30 手动开机输入", "31 远程开机(按需)", "32 远程开机(孤岛)", "33 模拟停机按键", "34 模拟手动按键", "35 保留", _
                                     "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键", "40 NEL手动跳闸", "41 NEL手动重连", "42 功率管理模式", _
                                     "43 市电并联模式", "44 主用选择", "45 模拟市电正常", "46 模拟市电异常", "47 选择配置1有效", "48 选择配置2有效", "49 选择配置3有效", _
                                     "50 均衡运行测试", "51 升速输入", "52 降速输入", "53 升压输入", "54 降压输入", "55 保留", "56 水位低停机输入", "57 爆震停机输入", _
                                      "58 燃气泄漏停机输入", "59 DL手动连接", "60 DL手动断开", "61 重载1询问", "62 重载1反馈", "63 重载2询问", "64 重载2反馈", "65 接地开关状态输入", _
                                      "66 自动平时模式", "67 自动战时模式", "68 后处理禁止再生", "69 后处理手动再生", "70 自动平时2模式", _
                                      "71 自动战时2模式", "72 遥控模式", "73 复位维护1时间", "74 复位维护2时间", "75 复位维护3时间", "76 保留", "77 保留", "78 手动模式输入", "79 自动模式输入", "80 停机模式输入", "81 Modbus通信控制禁止", "82 保留", "83 保留", "84 保留", "85 保留", "86 保留", "87 保留", "88 保留", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 保留"}
    ''' <summary>
    ''' Traditional-character version of the hundred input functions, position for position. Its
    ''' reserved slots fall at exactly the same codes as in Input_10_C.
    ''' </summary>
    Public Input_10_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 60Hz有效", "05 燈測試", "06 面板按鍵禁止", _
         "07 冗餘控制器有效", "08 怠速模式", "09 自動停機禁止", "10 自動開機禁止", "11 定時開機禁止", "12 發電合閘輸出禁止", "13 發電合閘狀態輸入", _
        "14 發電帶載禁止", "15 市電合閘狀態輸入", "16 市電帶載禁止", "17 自動模式輸入", "18 自動模式禁止", "19 靜態並聯模式", "20 黑起動輸入", _
         "21 報警停機禁止", "22 儀錶模式", "23 非並聯模式", "24 保留", "25 保留", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", _
        "29 遠程開機(不帶載)", "30 手動開機輸入", "31 遠程開機(按需)", "32 遠程開機(孤島)", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", _
        "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵", "40 NEL手動跳閘", "41 NEL手動重連", "42 功率管理模式", _
        "43 市電並聯模式", "44 主用選擇", "45 模擬市電正常", "46 模擬市電異常", "47 選擇配置1有效", "48 選擇配置2有效", "49 選擇配置3有效", _
        "50 均衡運行測試", "51 升速輸入", "52 降速輸入", "53 升壓輸入", "54 降壓輸入", "55 保留", "56 水位低停機輸入", "57 爆震停機輸入", _
        "58 燃氣洩漏停機輸入", "59 DL手動連接", "60 DL手動斷開", "61 重載1詢問", "62 重載1反饋", "63 重載2詢問", "64 重載2反饋", "65 接地開關狀態輸入", _
        "66 自動平時模式", "67 自動戰時模式", "68 後處理禁止再生", "69 後處理手動再生", "70 自動平時2模式", _
        "71 自動戰時2模式", "72 遙控模式", "73 複位維護1時間", "74 複位維護2時間", "75 複位維護3時間", "76 保留", "77 保留", "78 手動模式輸入", "79 自動模式輸入", "80 停機模式輸入", "81 Modbus通信控制禁止", "82 保留", "83 保留", "84 保留", "85 保留", "86 保留", "87 保留", "88 保留", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 保留"}
    ''' <summary>
    ''' English tags for the hundred input functions. Some tags are shorter or differently worded
    ''' than the Chinese. For example, 45 and 46 simulate mains OK and mains failure but read "Aux
    ''' Mains OK" and "Aux Mains Fail", and 13 and 15 are breaker closed feedback inputs written as
    ''' "Aux". Several tags also end in a space, which is part of the string.
    ''' </summary>
    Public Input_10_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 60Hz Active", "05 Lamp Test", "06 Panel Lock", _
                                     "07 Redundancy Active", "08 Idle Speed Active", _
                                     "09 Auto Stop Inhibit ", "10 Auto Start Inhibit ", "11 Scheduled Inhibit ", "12 Gen Close Inhibit", "13 Gen Closed Aux ", "14 Gen Load Inhibit ", _
                                    "15 Mains Closed Aux", "16 Mains Load Inhibit", "17 Auto Mode Lock", "18 Auto Mode Inhibit", "19 Static Parallel", "20 Black Start Input", "21 Alarm Stop Inhibit", "22 Instrument Mode", "23 Non-parallel Mode", "24 Reserved", "25 Reserved", "26 High Temp Shutdown", "27 Low OP Shutdown", _
                                    "28 RemoteStart OnLoad", "29 RemoteStart OffLoad", "30 Manual Start Aux ", "31 RemoteStart Demand", "32 RemoteStart Island", _
                                    "33 Simulate Stop Btn", "34 Simulate Manual Btn", "35 Reserved", "36 Simulate Auto Btn", "37 Simulate Start Btn", "38 Simulate G-Load Btn", "39 Simulate M-Load Btn", _
                                    "40 NEL Manual Trip", "41 NEL Manual Recon", "42 Power Manager Mode", "43 Mains Parallel Mode", "44 First Priority", "45 Aux Mains OK", "46 Aux Mains Fail", _
                                    "47 Alternative Config1", "48 Alternative Config2", "49 Alternative Config3", "50 Balance Test", "51 Speed Raise", "52 Speed Drop", "53 Voltage Raise", _
                                    "54 Voltage Drop", "55 Reserved", "56 Low Coolant Level", "57 Detonation Shutdown", "58 Gas Leak Shutdown", "59 DL Manual Connect", "60 DL Manual Trip", "61 HC1 Request", "62 HC1 Feedback", "63 HC2 Request", "64 HC2 Feedback", "65 GroundRelay Closed", _
                                     "66 Auto Normal Mode", "67 Auto War Mode", "68 After Regen Inhibit", "69 After Regen Force", "70 Auto Normal Mode 2", _
                                    "71 Auto War Mode 2", "72 Remote Mode", "73 Reset Maintenance 1", "74 Reset Maintenance 2", "75 Reset Maintenance 3", "76 Reserved", "77 Reserved", "78 Manual Mode", "79 Auto Mode", "80 Stop Mode", "81 Modbus Control Off", "82 Reserved", "83 Reserved", "84 Reserved", "85 Reserved", "86 Reserved", "87 Reserved", "88 Reserved", "89 Reserved", "90 Reserved", "91 Reserved", "92 Reserved", "93 Reserved", "94 Reserved", "95 Reserved", "96 Reserved", "97 Reserved", "98 Reserved", "99 Reserved"}

    ''' <summary>
    ''' Three hundred and ten output functions, three-digit codes 000 to 309 equal to positions. 001
    ''' to 012 are custom period and combined outputs and 015 to 047 are control outputs. 048 to 058
    ''' are common alarms, 069 to 080 mirror inputs 1 to 12, and 081 to 096 mirror expansion inputs
    ''' 1 to 16. 099 to 161 are single alarms, 162 to 217 are expansion analogue limits and 240 to
    ''' 279 are PLC flags 1 to 40. Inputs 13 to 26 are mirrored separately at 280 to 293, so input n
    ''' is 068 + n for n up to 12 and 267 + n above that.
    ''' </summary>
    Public Output_10_C() As String = {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", _
                                      "005 自定义时间段输出5", "006 自定义时间段输出6", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", _
                                      "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 保留", "014 保留", "015 燃气加浓控制", "016 燃气点火控制", "017 风门控制", _
                                      "018 音响报警", "019 百叶窗控制", "020 燃油泵控制", "021 加热器控制", "022 冷却器控制", "023 预供燃油输出", _
                                      "024 发电机充磁输出", "025 机油预润滑输出", "026 遥控输出", "027 保留", "028 同步指示", "029 发电合闸输出", "030 发电分闸输出", _
                                      "031 市电合闸输出", "032 市电分闸输出", "033 起动继电器输出", "034 燃油继电器输出", "035 怠速控制", "036 升速输出", "037 降速输出", _
                                      "038 得电停机控制", "039 脉冲降速输出", "040 ECU停机", "041 ECU电源", "042 脉冲升速输出", "043 起动成功输出", "044 发电正常输出", _
                                      "045 发电允许带载", "046 市电正常输出", "047 正在同步", "048 公共报警", "049 公共跳闸停机报警", "050 公共停机报警", _
                                      "051 公共跳闸不停机报警", "052 公共警告报警", "053 公共闭锁报警", "054 电池电压过高", "055 电池电压过低", "056 充电失败", _
                                      "057 公共安全停机报警", "058 公共安全跳闸报警", "059 保留", "060 ECU警告报警", "061 ECU停机报警", "062 ECU通信失败", "063 PWM升压输出", _
                                      "064 PWM降压输出", "065 PWM升速输出", "066 PWM降速输出", "067 保留", "068 保留", "069 输入口1有效", "070 输入口2有效", _
                                      "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", "074 输入口6有效", "075 输入口7有效", "076 输入口8有效", _
                                      "077 输入口9有效", "078 输入口10有效", "079 输入口11有效", "080 输入口12有效", "081 扩展开关输入1有效", "082 扩展开关输入2有效", _
                                      "083 扩展开关输入3有效", "084 扩展开关输入4有效", "085 扩展开关输入5有效", "086 扩展开关输入6有效", "087 扩展开关输入7有效", _
                                      "088 扩展开关输入8有效", "089 扩展开关输入9有效", "090 扩展开关输入10有效", "091 扩展开关输入11有效", "092 扩展开关输入12有效", _
                                      "093 扩展开关输入13有效", "094 扩展开关输入14有效", "095 扩展开关输入15有效", "096 扩展开关输入16有效", "097 保留", "098 保留", _
                                      "099 紧急停机报警", "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速报警", "104 超速警告", "105 超速报警", _
                                      "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频报警", "111 发电过压警告", "112 发电过压报警", _
                                      "113 发电欠频警告", "114 发电欠频报警", "115 发电欠压警告", "116 发电欠压报警", "117 发电缺相", "118 发电逆相序", "119 过功率警告", _
                                      "120 过功率报警", "121 逆功率警告", "122 逆功率报警", "123 过流警告", "124 过流报警", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", _
                                      "129 市电欠压", "130 市电相序错误", "131 市电缺相", "132 保留", "133 保留", "134 NEL1跳闸", "135 NEL2跳闸", "136 NEL3跳闸", _
                                      "137 保留", "138 可编程传感器1高警告", "139 可编程传感器1低警告", "140 可编程传感器1高报警", "141 可编程传感器1低报警", _
                                      "142 可编程传感器2高警告", "143 可编程传感器2低警告", "144 可编程传感器2高报警", "145 可编程传感器2低报警", _
                                      "146 可编程传感器3高警告", "147 可编程传感器3低警告", "148 可编程传感器3高报警", "149 可编程传感器3低报警", _
                                      "150 可编程传感器4高警告", "151 可编程传感器4低警告", "152 可编程传感器4高报警", "153 可编程传感器4低报警", _
                                      "154 可编程传感器5高警告", "155 可编程传感器5低警告", "156 可编程传感器5高报警", "157 可编程传感器5低报警", _
                                      "158 可编程传感器6高警告", "159 可编程传感器6低警告", "160 可编程传感器6高报警", "161 可编程传感器6低报警", _
                                      "162 扩展1传感15高报警", "163 扩展1传感15高警告", "164 扩展1传感15低报警", "165 扩展1传感15低警告", _
                                      "166 扩展1传感16高报警", "167 扩展1传感16高警告", "168 扩展1传感16低报警", "169 扩展1传感16低警告", _
                                      "170 扩展1传感17高报警", "171 扩展1传感17高警告", "172 扩展1传感17低报警", "173 扩展1传感17低警告", _
                                      "174 扩展1传感18高报警", "175 扩展1传感18高警告", "176 扩展1传感18低报警", "177 扩展1传感18低警告", _
                                      "178 扩展1传感19高报警", "179 扩展1传感19高警告", "180 扩展1传感19低报警", "181 扩展1传感19低警告", _
                                      "182 扩展1传感20高报警", "183 扩展1传感20高警告", "184 扩展1传感20低报警", "185 扩展1传感20低警告", _
                                      "186 扩展1传感21高报警", "187 扩展1传感21高警告", "188 扩展1传感21低报警", "189 扩展1传感21低警告", _
                                       "190 扩展1传感22高报警", "191 扩展1传感22高警告", "192 扩展1传感22低报警", "193 扩展1传感22低警告", _
                                      "194 扩展1传感23高报警", "195 扩展1传感23高警告", "196 扩展1传感23低报警", "197 扩展1传感23低警告", _
            "198 扩展1传感24高报警", "199 扩展1传感24高警告", "200 扩展1传感24低报警", "201 扩展1传感24低警告", _
            "202 AIN8传感1高报警", "203 AIN8传感1高警告", "204 AIN8传感1低报警", "205 AIN8传感1低警告", _
            "206 AIN8传感2高报警", "207 AIN8传感2高警告", "208 AIN8传感2低报警", "209 AIN8传感2低警告", _
            "210 AIN8传感3高报警", "211 AIN8传感3高警告", "212 AIN8传感3低报警", "213 AIN8传感3低警告", _
            "214 AIN8传感4高报警", "215 AIN8传感4高警告", "216 AIN8传感4低报警", "217 AIN8传感4低警告", _
                                      "218 保留", "219 保留", "220 DL1连接", "221 DL2连接", "222 DL3连接", _
                                      "223 接地开关输出", "224 冗余控制器有效", "225 重载1应答", "226 重载2应答", "227 保留", "228 保留", "229 系统在遥控模式", _
                                      "230 系统在停机模式", "231 系统在手动模式", "232 系统在试机模式", "233 系统在自动模式", "234 发电带载指示", "235 市电带载指示", _
                                          "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", _
                                      "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                       "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                      "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                       "280 输入口13有效", "281 输入口14有效", "282 输入口15有效", "283 输入口16有效", "284 输入口17有效", _
                                      "285 输入口18有效", "286 输入口19有效", "287 输入口20有效", "288 输入口21有效", "289 输入口22有效", "290 输入口23有效", _
                                      "291 输入口24有效", "292 输入口25有效", "293 输入口26有效", _
                                      "294 ECU水温高警告", "295 ECU水温低警告", "296 ECU水温高报警", "297 ECU水温低报警", _
                     "298 ECU油压高警告", "299 ECU油压低警告", "300 ECU油压高报警", "301 ECU油压低报警", _
                "302 可编程传感器1开路", "303 可编程传感器2开路", "304 可编程传感器3开路", "305 可编程传感器4开路", "306 可编程传感器5开路", "307 可编程传感器6开路", "308 保留", "309 保留"}


    ''' <summary>
    ''' Same three hundred and ten output functions in traditional characters. Within the limit
    ''' blocks, the order of the four entries differs by block. Programmable sensors 1 to 6 (138 to
    ''' 161) go high warning, low warning, high alarm, low alarm. Expansion channels 15 to 24 (162
    ''' to 201) and AIN8 channels 1 to 4 (202 to 217) go high alarm, high warning, low alarm, low
    ''' warning. For example, sensor 2 high alarm is 144, while channel 16 high alarm is 166.
    ''' </summary>
    Public Output_10_TW() As String = {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", _
                                       "005 自定義時間段輸出5", "006 自定義時間段輸出6", "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3", _
                                       "010 自定義組合輸出4", "011 自定義組合輸出5", "012 自定義組合輸出6", "013 保留", "014 保留", "015 燃氣加濃控制", "016 燃氣點火控制", "017 風門控制", _
                                       "018 音響報警", "019 百葉窗控制", "020 燃油泵控制", "021 加熱器控制", "022 冷卻器控制", "023 預供燃油輸出", _
                                       "024 發電機充磁輸出", "025 機油預潤滑輸出", "026 遙控輸出", "027 保留", "028 同步指示", "029 發電合閘輸出", "030 發電分閘輸出", _
                                       "031 市電合閘輸出", "032 市電分閘輸出", "033 起動繼電器輸出", "034 燃油繼電器輸出", "035 怠速控制", "036 升速輸出", "037 降速輸出", _
                                       "038 得電停機控制", "039 脈衝降速輸出", "040 ECU停機", "041 ECU電源", "042 脈衝升速輸出", "043 起動成功輸出", "044 發電正常輸出", _
                                       "045 發電允許帶載", "046 市電正常輸出", "047 正在同步", "048 公共報警", "049 公共跳閘停機報警", "050 公共停機報警", _
                                       "051 公共跳閘不停機報警", "052 公共警告報警", "053 公共閉鎖報警", "054 電池電壓過高", "055 電池電壓過低", "056 充電失敗", _
                                       "057 公共安全停機報警", "058 公共安全跳閘報警", "059 保留", "060 ECU警告報警", "061 ECU停機報警", "062 ECU通信失敗", "063 PWM升壓輸出", _
                                       "064 PWM降壓輸出", "065 PWM升速輸出", "066 PWM降速輸出", "067 保留", "068 保留", "069 輸入口1有效", "070 輸入口2有效", _
                                       "071 輸入口3有效", "072 輸入口4有效", "073 輸入口5有效", "074 輸入口6有效", "075 輸入口7有效", "076 輸入口8有效", _
                                       "077 輸入口9有效", "078 輸入口10有效", "079 輸入口11有效", "080 輸入口12有效", "081 擴展開關輸入1有效", "082 擴展開關輸入2有效", _
                                       "083 擴展開關輸入3有效", "084 擴展開關輸入4有效", "085 擴展開關輸入5有效", "086 擴展開關輸入6有效", "087 擴展開關輸入7有效", _
                                       "088 擴展開關輸入8有效", "089 擴展開關輸入9有效", "090 擴展開關輸入10有效", "091 擴展開關輸入11有效", "092 擴展開關輸入12有效", _
                                       "093 擴展開關輸入13有效", "094 擴展開關輸入14有效", "095 擴展開關輸入15有效", "096 擴展開關輸入16有效", "097 保留", "098 保留", _
                                       "099 緊急停機報警", "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速報警", "104 超速警告", "105 超速報警", _
                                       "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻報警", "111 發電過壓警告", "112 發電過壓報警", _
                                       "113 發電欠頻警告", "114 發電欠頻報警", "115 發電欠壓警告", "116 發電欠壓報警", "117 發電缺相", "118 發電逆相序", "119 過功率警告", _
                                       "120 過功率報警", "121 逆功率警告", "122 逆功率報警", "123 過流警告", "124 過流報警", "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", _
                                       "129 市電欠壓", "130 市電相序錯誤", "131 市電缺相", "132 保留", "133 保留", "134 NEL1跳閘", "135 NEL2跳閘", "136 NEL3跳閘", _
                                       "137 保留", "138 可編程傳感器1高警告", "139 可編程傳感器1低警告", "140 可編程傳感器1高報警", "141 可編程傳感器1低報警", _
                                       "142 可編程傳感器2高警告", "143 可編程傳感器2低警告", "144 可編程傳感器2高報警", "145 可編程傳感器2低報警", _
                                       "146 可編程傳感器3高警告", "147 可編程傳感器3低警告", "148 可編程傳感器3高報警", "149 可編程傳感器3低報警", _
                                       "150 可編程傳感器4高警告", "151 可編程傳感器4低警告", "152 可編程傳感器4高報警", "153 可編程傳感器4低報警", _
                                       "154 可編程傳感器5高警告", "155 可編程傳感器5低警告", "156 可編程傳感器5高報警", "157 可編程傳感器5低報警", _
                                       "158 可編程傳感器6高警告", "159 可編程傳感器6低警告", "160 可編程傳感器6高報警", "161 可編程傳感器6低報警", _
                                       "162 擴展1傳感15高報警", "163 擴展1傳感15高警告", "164 擴展1傳感15低報警", "165 擴展1傳感15低警告", _
                                       "166 擴展1傳感16高報警", "167 擴展1傳感16高警告", "168 擴展1傳感16低報警", "169 擴展1傳感16低警告", _
                                       "170 擴展1傳感17高報警", "171 擴展1傳感17高警告", "172 擴展1傳感17低報警", "173 擴展1傳感17低警告", _
                                       "174 擴展1傳感18高報警", "175 擴展1傳感18高警告", "176 擴展1傳感18低報警", "177 擴展1傳感18低警告", _
                                       "178 擴展1傳感19高報警", "179 擴展1傳感19高警告", "180 擴展1傳感19低報警", "181 擴展1傳感19低警告", _
                                       "182 擴展1傳感20高報警", "183 擴展1傳感20高警告", "184 擴展1傳感20低報警", "185 擴展1傳感20低警告", _
                                       "186 擴展1傳感21高報警", "187 擴展1傳感21高警告", "188 擴展1傳感21低報警", "189 擴展1傳感21低警告", _
                                        "190 擴展1傳感22高報警", "191 擴展1傳感22高警告", "192 擴展1傳感22低報警", "193 擴展1傳感22低警告", _
                                       "194 擴展1傳感23高報警", "195 擴展1傳感23高警告", "196 擴展1傳感23低報警", "197 擴展1傳感23低警告", _
            "198 擴展1傳感24高報警", "199 擴展1傳感24高警告", "200 擴展1傳感24低報警", "201 擴展1傳感24低警告", _
                       "202 AIN8傳感1高報警", "203 AIN8傳感1高警告", "204 AIN8傳感1低報警", "205 AIN8傳感1低警告", _
            "206 AIN8傳感2高報警", "207 AIN8傳感2高警告", "208 AIN8傳感2低報警", "209 AIN8傳感2低警告", _
            "210 AIN8傳感3高報警", "211 AIN8傳感3高警告", "212 AIN8傳感3低報警", "213 AIN8傳感3低警告", _
            "214 AIN8傳感4高報警", "215 AIN8傳感4高警告", "216 AIN8傳感4低報警", "217 AIN8傳感4低警告", _
                                       "218 保留", "219 保留", "220 DL1連接", "221 DL2連接", "222 DL3連接", _
                                       "223 接地開關輸出", "224 冗餘控制器有效", "225 重載1應答", "226 重載2應答", "227 保留", "228 保留", "229 系統在遙控模式", _
                                       "230 系統在停機模式", "231 系統在手動模式", "232 系統在試機模式", "233 系統在自動模式", "234 發電帶載指示", "235 市電帶載指示", _
                                       "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", _
                                      "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                       "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                       "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                       "280 輸入口13有效", "281 輸入口14有效", "282 輸入口15有效", "283 輸入口16有效", "284 輸入口17有效", _
                                       "285 輸入口18有效", "286 輸入口19有效", "287 輸入口20有效", "288 輸入口21有效", "289 輸入口22有效", "290 輸入口23有效", _
                                       "291 輸入口24有效", "292 輸入口25有效", "293 輸入口26有效", _
                                       "294 ECU水溫高警告", "295 ECU水溫低警告", "296 ECU水溫高報警", "297 ECU水溫低報警", _
                      "298 ECU油壓高警告", "299 ECU油壓低警告", "300 ECU油壓高報警", "301 ECU油壓低報警", _
                 "302 可編程傳感器1開路", "303 可編程傳感器2開路", "304 可編程傳感器3開路", "305 可編程傳感器4開路", "306 可編程傳感器5開路", "307 可編程傳感器6開路", "308 保留", "309 保留"}


    ''' <summary>
    ''' English tags for the three hundred and ten output functions. The programmable sensors appear
    ''' as "Flex" 1 to 6, and their open-circuit outputs sit apart at 302 to 307, so sensor k open
    ''' is 301 + k. The ECU temperature and oil pressure limits at 294 to 301 follow high warning,
    ''' low warning, high alarm, low alarm. Reserved slots, such as 013, 014, 027, 059, 097, 098,
    ''' 218, 219 and 236 to 239, are where new outputs can go without shifting codes.
    ''' </summary>
    Public Output_10_E() As String = {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", _
                                      "005 Custom Period 5", "006 Custom Period 6", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", _
                                      "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Reserved", "014 Reserved", "015 Gas Choke On", "016 Gas Ignition", "017 Air Flap Control", _
                                        "018 Audible Alarm", "019 Louver Control", "020 Fuel Pump Control", "021 Heater Control", "022 Cooler Control", "023 Fuel Pre-supply Output", _
                                       "024 Generator Excite ", "025 Pre-lubricate", "026 Remote Control ", "027 Reserved", "028 Sync Indication ", "029 Close Gen Output", "030 Open Gen Output", _
                                        "031 Close Mains Output", "032 Open Mains Output", "033 Start Relay", "034 Fuel Relay", "035 Idle Control", "036 Speed Raise Relay", "037 Speed Drop Relay", _
                                        "038 Energise to Stop", "039 Speed Drop Pulse", "040 ECU Stop", "041 ECU Power Supply", "042 Speed Raise Pulse  ", "043 Crank Success", "044 Generator OK", _
                                         "045 Generator Available", "046 Mains OK", "047 Synchronizing", "048 Common Alarm", "049 Common Trip and Stop ", "050 Common Shutdown ", _
                                       "051 Common Trip ", "052 Common Warning", "053 Common Block", "054 Battery Over Volt", "055 Battery Under Volt", "056 Charge Alt Failure", _
                                         "057 Common Safety Stop", "058 Common Safety Trip", "059 Reserved", "060 ECU Warning", "061 ECU Shutdown", "062 ECU Com Fail", "063 PWM Voltage Raise", _
                                        "064 PWM Voltage Drop", "065 PWM Speed Raise", "066 PWM Speed Drop", "067 Reserved", "068 Reserved", "069 Input 1 Active", "070 Input 2 Active", _
                                       "071 Input 3 Active", "072 Input 4 Active", "073 Input 5 Active", "074 Input 6 Active", "075 Input 7 Active", "076 Input 8 Active", _
                                       "077 Input 9 Active", "078 Input 10 Active", "079 Input 11 Active", "080 Input 12 Active", "081 Exp DI Input 1", "082 Exp DI Input 2", _
                                       "083 Exp DI Input 3", "084 Exp DI Input 4", "085 Exp DI Input 5", "086 Exp DI Input 6", "087 Exp DI Input 7", _
                                       "088 Exp DI Input 8", "089 Exp DI Input 9", "090 Exp DI Input 10", "091 Exp DI Input 11", "092 Exp DI Input 12", _
                                       "093 Exp DI Input 13", "094 Exp DI Input 14", "095 Exp DI Input 15", "096 Exp DI Input 16", "097 Reserved", "098 Reserved", _
                                       "099 Emergency Stop", "100 Fail to Start", "101 Fail to stop", "102 Under Speed Warn", "103 Under Speed Alarm", "104 Over Speed Warn", "105 Over Speed Alarm", _
                                       "106 Reserved", "107 Reserved", "108 Reserved", "109 Gen OverFreq Warn", "110 Gen OverFreq Alarm", "111 Gen OverVolt Warn", "112 Gen OverVolt Alarm", _
                                       "113 Gen UnderFreq Warn", "114 Gen UnderFreq Alarm", "115 Gen UnderVolt Warn", "116 Gen UnderVolt Alarm", "117 Gen Loss Of Phase", "118 Gen PhaseSeq Wrong", "119 Over Power Warn", _
                                       "120 Over Power Alarm", "121 Reverse Power Warn", "122 Reverse Power Alarm", "123 Over Current Warn", "124 Over Current Alarm", "125 Mains Inactive", "126 Mains Over Freq", "127 Mains Over Volt", "128 Mains Under Freq", _
                                       "129 Mains Under Volt", "130 Mains Phase Seq Wrong", "131 Mains Loss Phase", "132 Reserved", "133 Reserved", "134 NEL1 Trip", "135 NEL2 Trip", "136 NEL3 Trip", _
                                       "137 Reserved", "138 Flex 1 High Warn", "139 Flex 1 Low Warn", "140 Flex 1 high Alarm", "141 Flex 1 Low Alarm", _
                                       "142 Flex 2 High Warn", "143 Flex 2 Low Warn", "144 Flex 2 high Alarm", "145 Flex 2 Low Alarm", _
                                       "146 Flex 3 High Warn", "147 Flex 3 Low Warn", "148 Flex 3 high Alarm", "149 Flex 3 Low Alarm", _
                                       "150 Flex 4 High Warn", "151 Flex 4 Low Warn", "152 Flex 4 high Alarm", "153 Flex 4 Low Alarm", _
                                       "154 Flex 5 High Warn", "155 Flex 5 Low Warn", "156 Flex 5 high Alarm", "157 Flex 5 Low Alarm", _
                                       "158 Flex 6 High Warn", "159 Flex 6 Low Warn", "160 Flex 6 high Alarm", "161 Flex 6 Low Alarm", _
                                       "162 Exp1Ch15 High Alarm", "163 Exp1Ch15 High Warn", "164 Exp1Ch15 Low Alarm", "165 Exp1Ch15 Low Warn", _
                                       "166 Exp1Ch16 High Alarm", "167 Exp1Ch16 High Warn", "168 Exp1Ch16 Low Alarm", "169 Exp1Ch16 Low Warn", _
                                       "170 Exp1Ch17 High Alarm", "171 Exp1Ch17 High Warn", "172 Exp1Ch17 Low Alarm", "173 Exp1Ch17 Low Warn", _
                                       "174 Exp1Ch18 High Alarm", "175 Exp1Ch18 High Warn", "176 Exp1Ch18 Low Alarm", "177 Exp1Ch18 Low Warn", _
                                       "178 Exp1Ch19 High Alarm", "179 Exp1Ch19 High Warn", "180 Exp1Ch19 Low Alarm", "181 Exp1Ch19 Low Warn", _
                                       "182 Exp1Ch20 High Alarm", "183 Exp1Ch20 High Warn", "184 Exp1Ch20 Low Alarm", "185 Exp1Ch20 Low Warn", _
                                       "186 Exp1Ch21 High Alarm", "187 Exp1Ch21 High Warn", "188 Exp1Ch21 Low Alarm", "189 Exp1Ch21 Low Warn", _
                                       "190 Exp1Ch22 High Alarm", "191 Exp1Ch22 High Warn", "192 Exp1Ch22 Low Alarm", "193 Exp1Ch22 Low Warn", _
                                       "194 Exp1Ch23 High Alarm", "195 Exp1Ch23 High Warn", "196 Exp1Ch23 Low Alarm", "197 Exp1Ch23 Low Warn", _
                                       "198 Exp1Ch24 High Alarm", "199 Exp1Ch24 High Warn", "200 Exp1Ch24 Low Alarm", "201 Exp1Ch24 Low Warn", _
                                       "202 AIN8Ch1 High Alarm", "203 AIN8Ch1 High Warn", "204 AIN8Ch1 Low Alarm", "205 AIN8Ch1 Low Warn", "206 AIN8Ch2 High Alarm", "207 AIN8Ch2 High Warn", "208 AIN8Ch2 Low Alarm", "209 AIN8Ch2 Low Warn", "210 AIN8Ch3 High Alarm", "211 AIN8Ch3 High Warn", "212 AIN8Ch3 Low Alarm", "213 AIN8Ch3 Low Warn", "214 AIN8Ch4 High Alarm", "215 AIN8Ch4 High Warn", "216 AIN8Ch4 Low Alarm", "217 AIN8Ch4 Low Warn", "218 Reserved", "219 Reserved", "220 DL1 Connect", "221 DL2 Connect", "222 DL3 Connect", _
                                       "223 GroundRelay Output", "224 Redundancy Active", "225 HC1 ACK Output", "226 HC2 ACK Output", "227 Reserved", "228 Reserved", "229 Remote Mode", _
                                       "230 Stop Mode", "231 Manual Mode", "232 Test Mode", "233 Auto Mode", "234 Generator Load", "235 Mains Load", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved", _
                                       "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", _
                                       "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                       "280 Input 13 Active", "281 Input 14 Active", "282 Input 15 Active", "283 Input 16 Active", "284 Input 17 Active", _
                                       "285 Input 18 Active", "286 Input 19 Active", "287 Input 20 Active", "288 Input 21 Active", "289 Input 22 Active", "290 Input 23 Active", _
                                       "291 Input 24 Active", "292 Input 25 Active", "293 Input 26 Active", _
                                       "294 ECU High Water Temp. Warn", "295 ECU Low Water Temp. Warn", "296 ECU High Water Temp. Alarm", "297 ECU Low Water Temp. Alarm", _
                                       "298 ECU High Oil Pressure Warn", "299 ECU Oil Pressure Warn ", "300 ECU High Oil Pressure Alarm", "301 ECU Low Oil Pressure Alarm", _
                                       "302 Flex 1 Open", "303 Flex 2 Open", "304 Flex 3 Open", "305 Flex 4 Open", "306 Flex 5 Open", "307 Flex 6 Open", "308 Reserved", "309 Reserved"}

    ''' <summary>
    ''' Four repeat cycles: monthly 0, weekly 1, daily 2, custom weekly 3. Cycle_Stop below has the
    ''' first three at the same positions, so a Cycle_Stop position is also valid here, but position
    ''' 3 has no Cycle_Stop counterpart.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天", "自定义每周"}
    Public Cycle_TW() As String = {"每月", "每周", "每天", "自定義每周"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily", "Custom Weekly"}

    ''' <summary>
    ''' Three-entry cycle list that is Cycle without custom weekly. The positions and texts of 0 to
    ''' 2 are identical to Cycle in each language.
    ''' </summary>
    Public Cycle_Stop_C() As String = {"每月", "每周", "每天"}
    Public Cycle_Stop_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_Stop_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Days of the week starting with Sunday at 0 and ending with Saturday at 6, the same numbering
    ''' as System.DayOfWeek. For example, Wednesday is position 3. The simplified and traditional
    ''' arrays are identical.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Twelve months where the text is the month number and the position is one less. For example,
    ''' position 11 gives "12" and position 0 gives "1". All three languages hold the same digits,
    ''' so only the array name differs.
    ''' </summary>
    Public Month_C() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_TW() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}
    Public Month_E() As String = {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"}

    ''' <summary>
    ''' Which week of the month: first to fourth at 0 to 3 and the last week at 4. Position 4 means
    ''' the last occurrence rather than a fifth week, so it applies to months that have either four
    ''' or five of a weekday.
    ''' </summary>
    Public WeekNum_C() As String = {"第一", "第二", "第三", "第四", "最后一个"}
    Public WeekNum_TW() As String = {"第一", "第二", "第三", "第四", "最後一個"}
    Public WeekNum_E() As String = {"1st", "2nd", "3rd", "4th", "Last"}

    ''' <summary>
    ''' Twenty-four hours where the position equals the hour of the day, from 0 to 23. The Chinese
    ''' arrays append the hour character, while the English array holds bare digits, so position 13
    ''' gives "13时", "13時" or "13".
    ''' </summary>
    Public Hour_C() As String = {"0时", "1时", "2时", "3时", "4时", "5时", "6时", "7时", "8时", "9时", "10时", "11时", "12时", "13时", "14时", "15时", "16时", "17时", "18时", "19时", "20时", "21时", "22时", "23时"}
    Public Hour_TW() As String = {"0時", "1時", "2時", "3時", "4時", "5時", "6時", "7時", "8時", "9時", "10時", "11時", "12時", "13時", "14時", "15時", "16時", "17時", "18時", "19時", "20時", "21時", "22時", "23時"}
    Public Hour_E() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"}

    ''' <summary>
    ''' Thirty-one days of the month where the position is one less than the day, so position 20 is
    ''' the 21st. The English ordinals carry the correct suffixes, with "st", "nd" and "rd" at
    ''' positions 0 to 2, 20 to 22 and 30, and "th" elsewhere.
    ''' </summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", "21号", "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", "21號", "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", "21st", "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}
    ''' <summary>
    ''' Seventeen key functions, codes 00 to 16 equal to positions. 00 is the Fn key itself and 01
    ''' to 06 are stop, start, manual, auto, close and open. 07 is power output and 08 Tier4
    ''' control, 09 to 14 are navigation keys (left, right, up, down, confirm, back), 15 is test and
    ''' 16 is reserved.
    ''' </summary>
    Public FnFunction_C() As String = {"00 Fn按键", "01 停机按键", "02 开机按键", "03 手动按键", "04 自动按键", "05 合闸按键", "06 分闸按键", "07 功率输出", "08 Tier4控制", "09 左翻按键", "10 右翻按键", "11 上翻按键", "12 下翻按键", "13 确认按键", "14 返回按键", "15 试机按键", "16 保留"}
    Public FnFunction_TW() As String = {"00 Fn按鍵", "01 停機按鍵", "02 開機按鍵", "03 手動按鍵", "04 自動按鍵", "05 合閘按鍵", "06 分閘按鍵", "07 功率輸出", "08 Tier4控制", "09 左翻按鍵", "10 右翻按鍵", "11 上翻按鍵", "12 下翻按鍵", "13 確認按鍵", "14 返回按鍵", "15 試機按鍵", "16 保留"}
    Public FnFunction_E() As String = {"00 Fn Button", "01 Stop Button", "02 Start Button", "03 Manual Button", "04 Auto Button", "05 Close Button", "06 Open Button", "07 Power Output", "08 Tier4 Control", "09 Left Button", "10 Right Button", "11 Up Button", "12 Down Button", "13 OK Button", "14 Esc And Mute Button", "15 Test Button", "16 Reserved"}

    ''' <summary>
    ''' Twenty-two items that can be chosen for the main display, codes 00 to 21 equal to positions.
    ''' Programmable sensors 1 to 6 take 00 to 05, so sensor k is position k − 1. These are followed
    ''' by battery voltage 06, generator voltage 07, DEF level 08, soot level 09, engine temperature
    ''' 10 and oil pressure 11. Positions 12 to 21 are reserved.
    ''' </summary>
    Public MainConfig_C() As String = {"00 可编程传感器1", "01 可编程传感器2", "02 可编程传感器3", "03 可编程传感器4", "04 可编程传感器5", "05 可编程传感器6", "06 电池电压", "07 发电电压", "08 DEF箱液位", "09 DPF烟尘量", "10 发动机温度", "11 机油压力", "12 保留", "13 保留", "14 保留", "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留"}
    Public MainConfig_TW() As String = {"00 可編程傳感器1", "01 可編程傳感器2", "02 可編程傳感器3", "03 可編程傳感器4", "04 可編程傳感器5", "05 可編程傳感器6", "06 電池電壓", "07 發電電壓", "08 DEF箱液位", "09 DPF煙塵量", "10 發動機溫度", "11 機油壓力", "12 保留", "13 保留", "14 保留", "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留"}
    Public MainConfig_E() As String = {"00 Flexible Sensor 1", "01 Flexible Sensor 2", "02 Flexible Sensor 3", "03 Flexible Sensor 4", "04 Flexible Sensor 5", "05 Flexible Sensor 6", "06 Battery Voltage", "07 Gen Voltage", "08 DEF Level", "09 DEF Soot", "10 Engine Temperature", "11 Oil Pressure", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved", "16 Reserved", "17 Reserved", "18 Reserved", "19 Reserved", "20 Reserved", "21 Reserved"}

    ''' <summary>
    ''' Controller role: a single controller at 0, the main controller of a redundant pair at 1, and
    ''' the redundant controller at 2.
    ''' </summary>
    Public Main_Redundant_C() As String = {"单控制器", "主控控制器", "冗余控制器"}
    Public Main_Redundant_TW() As String = {"單控制器", "主控控制器", "冗餘控制器"}
    Public Main_Redundant_E() As String = {"Sole Module", "Main Module", "Redundant Module"}

    ''' <summary>
    ''' Four uses of an analogue output, each text starting with its position digit: 0 not used, 1
    ''' GOV, 2 AVR, 3 transmitter. GOV and AVR are not translated, so only positions 0 and 3 differ
    ''' between languages.
    ''' </summary>
    Public Analog_C() As String = {"0 不使用", "1 GOV", "2 AVR", "3 变送器"}
    Public Analog_TW() As String = {"0 不使用", "1 GOV", "2 AVR", "3 變送器"}
    Public Analog_E() As String = {"0 Not Used", "1 GOV", "2 AVR", "3 Transmitter"}

    ''' <summary>
    ''' Thirty-one quantities for an analogue transmitter output, codes 00 to 30 equal to positions.
    ''' 01 to 05 are bus voltage, frequency and active, reactive and apparent power, and 07 to 11
    ''' are the same five quantities for the generator. For any of these five, the generator entry
    ''' is therefore the bus entry plus six. 12 to 16 add power factor and phase and maximum
    ''' currents, 17 and 18 are remaining power, and 20 to 25 are PLC variables X1 to X6.
    ''' </summary>
    Public AnalogOutB_C() As String = {"00 未使用", "01 母排电压", "02 母排频率", "03 母排有功功率", "04 母排无功功率", "05 母排视在功率", "06 保留", "07 发电电压", "08 发电频率", "09 发电有功功率", "10 发电无功功率", "11 发电视在功率", "12 发电功率因数", "13 发电A相电流", "14 发电B相电流", "15 发电C相电流", "16 发电最大电流", "17 母排剩余功率", "18 发电剩余功率", "19 保留", "20 PLC变量X1", "21 PLC变量X2", "22 PLC变量X3", "23 PLC变量X4", "24 PLC变量X5", "25 PLC变量X6", "26 保留", "27 保留", "28 保留", "29 保留", "30 保留"}
    Public AnalogOutB_TW() As String = {"00 未使用", "01 母排電壓", "02 母排頻率", "03 母排有功功率", "04 母排無功功率", "05 母排視在功率", "06 保留", "07 發電電壓", "08 發電頻率", "09 發電有功功率", "10 發電無功功率", "11 發電視在功率", "12 發電功率因數", "13 發電A相電流", "14 發電B相電流", "15 發電C相電流", "16 發電最大電流", "17 母排剩餘功率", "18 發電剩餘功率", "19 保留", "20 PLC變量X1", "21 PLC變量X2", "22 PLC變量X3", "23 PLC變量X4", "24 PLC變量X5", "25 PLC變量X6", "26 保留", "27 保留", "28 保留", "29 保留", "30 保留"}
    Public AnalogOutB_E() As String = {"00 Not Used", "01 Bus Voltage", "02 Bus Frequency", "03 Bus Active Power", "04 Bus Reactive Power", "05 Bus Apparent Power", "06 Reserved", "07 Gen Voltage", "08 Gen Frequency", "09 Gen Active Power", "10 Gen Reactive Power", "11 Gen Apparent Power", "12 Gen Power Factor", "13 Gen A Current", "14 Gen B Current", "15 Gen C Current", "16 Gen Max Current", "17 Bus Remaining Active Power", "18 Gen Remaining Reactive Power", "19 Reserved", "20 PLC X1", "21 PLC X2", "22 PLC X3", "23 PLC X4", "24 PLC X5", "25 PLC X6", "26 Reserved", "27 Reserved", "28 Reserved", "29 Reserved", "30 Reserved"}

    ''' <summary>
    ''' Eight sensor names: programmable sensors 1 to 6 at positions 0 to 5, then ECU water
    ''' temperature at 6 and ECU oil pressure at 7.
    ''' </summary>
    Public Sensor_C() As String = {"传感器1", "传感器2", "传感器3", "传感器4", "传感器5", "传感器6", "ECU水温", "ECU油压"}
    Public Sensor_TW() As String = {"傳感器1", "傳感器2", "傳感器3", "傳感器4", "傳感器5", "傳感器6", "ECU水溫", "ECU油壓"}
    Public Sensor_E() As String = {"Sensor 1", "Sensor 2", "Sensor 3", "Sensor 4", "Sensor 5", "Sensor 6", "ECU Water Temperature", "ECU Oil Pressure"}


    ''' <summary>
    ''' Seventy-eight dialog and status messages at positions 0 to 77. The trailing numbers in the
    ''' existing remarks give the position; the last two, 76 and 77, have none. Position 12 is
    ''' assembled with &amp; vbCrLf, so its line break is part of the constant text. Positions 15 to
    ''' 17 are padded alarm banners with spaces between characters. Positions 25 and 26 read as
    ''' fragments of a sentence rather than whole messages.
    ''' </summary>
    Public info_Text_C() As String = {
                                   "通讯失败!",        'the communication failure!
                                   "读取数据失败!",      'read data failure!
                                   "写入数据失败!",      'the download data failure!
                                   "文件类型错误!",      'document type mistake!
                                   "打开文件时出错!",    'an error occurs as the document is opened!
                                     "提示",             'Info 5
                                     "警告",             'warned
                                     "错误",             'error
                                   "读取配置完成!",      'read config completed!
                                   "模块配置写入完成!",   'download success!
                                   "通讯故障",           'comm err
                                    "已连接",           'comm ok 11
                                    "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?",
                                    "字符不存在,请选用其它字符!", 'the character does not exist,Please choose other characters!
                                    "误差太大,不能写入!", 'the error is too big so it can not write!
                                    " 警 告 报 警 ",      'Warning
                                    " 停 机 报 警 ",     'shutdown
                                    " 跳 闸 报 警 ",      'electric trip
                                    "关于", '18
                                    "同样的设置已经存在输入口", '19
                                    "确认将配置写入模块?非专业人员请勿操作!", '20
                                    "清除历史记录失败", '21
                                     "清除历史记录成功", '22
                                     "读取配置数据错误", '23
                                    "初始化配置文件不存在,请与厂家联系!", 'config doesn't exist 24,please contact manufacturer!
                                    "修改", '25
                                    "的默认配置后再重新起动!", '26
                                     "初始化错误", '27
                                    "保存", '28
                                     "文件保存成功!", '29
                                     "文件不存在", '30
                                     "缺少字库文件,请与厂家联系!", '31 GB doesn't exist,please contact manufacturer!
                                     "保存历史记录成功", '32
                                     "没有要保存的内容", '33
                                     "此次操作将新建模块,你确信这样做吗?", '34
                                     "密码输入不一致!", '35
                                     "密码错误,请重新输入!", '36
                                     "跳闸不停机", '37
                                     "字库不正确,请与厂家联系!", '38
                                     "确定要取消?", '39
                                     "读历史记录成功", '40
                                     "读历史记录失败", '41
                                     "开停机事件", '42
                                     "停机报警", '43
                                     "跳闸停机报警", '44
                                     "网络检测失败!", '45
                                    "跳闸不停机报警",     '46
                                     "输入显示内容,如：温度高警告", '47
                                     "输入站点信息,如：北城区2号机组.", '48
                                     "你确信退出iGMP6吗?", '49
                                      "输入传感器名称,如：温度传感器2", '50
                                     "已经打开此程序!", '51
                                     "打印完毕!", '52
                                     "打印发生错误!", '53
                                    "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", '54
                                      "输入显示内容,如：维护时间到", '55
                                      "输入输出备注,如：预热控制", '56
                                      "请选择正确的控制器型号", '57
                                      "确定传感器公共端是否已接地!", '58
                                      "文件错误,请与厂家联系", '59,Document error
                                      "该型号控制器的测试软件尚未上传,请通知厂商添加!", '60
                                      "网络连接超时!", '61
                                      "输入显示内容,如：母排合闸失败", '62
                                      "跳闸报警", '63
                                      "模块状态", '64
                                      "输入控制器描述", '65
                                      "确定删除该曲线吗?", '66
                                     "请输入曲线名称", '67
                                      "该点的X坐标值不能小于前一个坐标点", '68
                                      "确定删除吗?", '69
                                      "图片只能通过USB连接后写入", '70
                                      "通讯已连接，是否读取配置?", '71
                                      "只能放置半行", '72
                                      "确定这样操作?", '73
                                      "恢复成功!", '74
                                      "单位", '75
                                      "最多选择3项",
            "读字库失败"}
    ''' <summary>
    ''' Traditional-character messages that must keep the same seventy-eight positions as
    ''' info_Text_C. Position 12 breaks its line at the same place as the simplified version.
    ''' </summary>
    Public info_Text_TW() As String = {
                                   "通訊失敗!",        'the communication failure!
                                   "讀取數據失敗!",      'read data failure!
                                   "寫入數據失敗!",      'the download data failure!
                                   "文件類型錯誤!",      'document type mistake!
                                   "打開文件時出錯!",    'an error occurs as the document is opened!
                                     "提示",             'Info 5
                                     "警告",             'warned
                                     "錯誤",             'error
                                   "讀取配置完成!",      'read config completed!
                                   "模塊配置寫入完成!",   'download success!
                                   "通訊故障",           'comm err
                                    "已連接",           'comm ok 11
                                    "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?",
                                    "字符不存在,請選用其它字符!", 'the character does not exist,Please choose other characters!
                                    "誤差太大,不能寫入!", 'the error is too big so it can not write!
                                    " 警 告 報 警 ",      'Warning
                                    " 停 機 報 警 ",     'shutdown
                                         " 跳 閘 報 警 ",      'electric trip
                                    "關于", '18
                                    "同樣的設置已經存在輸入口", '19
                                    "確認將配置寫入模塊?非專業人員請勿操作!", '20
                                    "清除歷史記錄失敗", '21
                                     "清除歷史記錄成功", '22
                                     "讀取配置數據錯誤", '23
                                    "初始化配置文件不存在,請與廠家聯繫!", 'config doesn't exist 24,please contact manufacturer!
                                    "修改", '25
                                    "的默認配置後再重新起動!", '26
                                     "初始化錯誤", '27
                                    "保存", '28
                                     "文件保存成功!", '29
                                     "文件不存在", '30
                                     "缺少字庫文件,請與廠家聯繫!", '31 GB doesn't exist,please contact manufacturer!
                                     "保存歷史記錄成功", '32
                                     "沒有要保存的內容", '33
                                     "此次操作將新建模塊,你確信這樣做嗎?", '34
                                     "密碼輸入不一致!", '35
                                     "密碼錯誤,請重新輸入!", '36
                                     "跳閘不停機", '37
                                     "字庫不正確,請與廠家聯繫!", '38
                                     "確定要取消?", '39
                                     "讀歷史記錄成功", '40
                                     "讀歷史記錄失敗", '41
                                     "開停機事件", '42
                                     "停機報警", '43
                                     "跳閘停機報警", '44
                                     "網絡檢測失敗!", '45
                                    "跳閘不停機報警",     '46
                                     "輸入顯示內容,如：溫度高警告", '47
                                     "輸入站點信息,如：北城區2號機組.", '48
                                     "你確信退出iGMP6嗎?", '49
                                      "輸入傳感器名稱,如：溫度傳感器2", '50
                                     "已經打開此程序!", '51
                                     "打印完畢!", '52
                                     "打印發生錯誤!", '53
                                    "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", '54
                                      "輸入顯示內容,如：維護時間到", '55
                                      "輸入輸出備注,如：預熱控制", '56
                                      "請選擇正確的控制器型號", '57
                                      "確定傳感器公共端是否已接地!", '58
                                      "文件錯誤,請聯繫廠家", '59,Document error
                                      "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", '60
                                      "網絡連接超時!", '61
                                      "輸入顯示內容,如：母排合閘失敗", '62
                                      "跳閘報警", '63
                                      "模塊狀態", '64
                                      "輸入控制器描述", '65
                                      "確定刪除該曲綫嗎?", '66
                                     "請輸入曲綫名稱", '67
                                      "該點的X座標值不能小於前一個座標點", '68
                                      "確定刪除嗎?", '69
                                      "圖片只能通過USB連接後寫入", '70
                                      "通訊已連接，是否讀取配置?", '71
                                      "只能放置半行", '72
                                      "确定这样操作?", '73
                                      "恢復成功", '74
                                      "單位", '75
                                      "最多選擇3項",
           "讀字庫失敗"}

    ''' <summary>
    ''' English messages at the same seventy-eight positions. The line layout differs by language
    ''' while the position stays the same. Position 12 here holds two vbCrLf breaks instead of one,
    ''' and 20, 54 and 71 each gain a break that the Chinese texts do not have.
    ''' </summary>
    Public info_Text_E() As String = {
                                "The communication failure!",        'the communication failure!
                                   "Read data failure!",      'read data failure!
                                   "The download data failure!",      'the download data failure!
                                   "Document type mistake!",      'document type mistake!
                                   "An error occurs as the document is opened!",    'an error occurs as the document is opened!
                                     "Info",             'Info 5
                                     "Warn",             'warned
                                     "Error",             'error
                                   "Read configuration completed!",      'read config completed!
                                   "Write configuration completed!",   'download success!
                                   "COM Err",           'comm err
                                    "COM OK",           'comm ok 11
                                    "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?",
                                    "Character does not exist, please choose other characters!", 'the character does not exist,Please choose other characters!
                                    "The error is too big so it can not write!", 'the error is too big so it can not write!
                                    " WARNING ",      'Warning
                                    " SHUTDOWN ",     'shutdown
                                         " ELECTRICAL TRIP ",      'electric trip
                                    "About", '18
                                    "The options of the same hases already exist to input.", '19
                                    "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", '20
                                    "Clear eventLog failure!", '21
                                     "Clear eventLog complete!", '22
                                     "Read config data failure!", '23
                                    "The config docunment doesn't exist,please contact the manufacturer!", 'config doesn't exist 24,please contact manufacturer!
                                    "After Modify", '25
                                    "Default config restart!", '26
                                     "Initialize err", '27
                                    "Save", '28
                                     "Save complete!", '29
                                     "The document doesn't exist", '30
                                     "The GB document doesn't exist,please contact the manufacturer!", '31 GB doesn't exist,please contact manufacturer!
                                     "Save eventLog complete", '32
                                     "Nothing to save!", '33
                                     "This operation will make new module,do you make sure to do like this?", '34
                                     "Two input anticoincidence!", '35
                                     "The password wrong,please enter again!", '36
                                     "Trip not Stop", '37
                                     "The fonts err,please contact the manufacturer!", '38
                                     "Are you make sure to cancel?", '39
                                     "Read event log complete!", '40
                                     "Read event log failure!", '41
                                     "Start Stop", '42
                                     "Shutdown", '43
                                     "Trip and Stop", '44
                                     "Network detect is failed!", '45
                                    " ELECTRICAL TRIP NOT SHUTDOWN",     '46
                                     "Enter remarks(e.g. High Temp. Warn)", '47
                                     "Input description as:North Urban Area Generator Set Two.", '48
                                     "Do you make sure to exit the iGMP6?", '49
                                      "Enter the sensor name(e.g. Temperature Sensor 2).", '50
                                     "A previous instance of this application is already opened!", '51
                                     "Print Success!", '52
                                     "Print Error!", '53
                                    "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", '54
                                      "Input display string as:Maintenance Time.", '55
                                      "Input output remark,as:Preheat", '56
                                      "Please select the suitable model", '57
                                      "Ensure sensor COM was soundly grounded!", '58
                                      "File error,please contact the manufacturer", '59
                                      "The module's test software has not been upload yet.", '60
                                      "Network Timeout", '61
                                      "Enter remarks(e.g. Bus Closed Failure).", '62
                                      "Trip Alarm", '63
                                      "Module Status", '64
                                      "Input display string", '65
                                      "Confirmed to delete?", '66
                                     "Please input curve name", '67
                                      "X coordinate value of the point is not less than the previous", '68
                                      "Confirmed to delete?", '69
                                      "Picture only can be written in via USB connection.", '70
                                      "Communication has been connected." & vbCrLf & "Read the configuration or not?", '71
                                      "Only half line text can be placed!", '72
                                      "Sure?", '73
                                      "Success!", '74
                                      "Unit", '75
                                      "Choose no more than 3 options",
            "Read Unicode failure"}

    ''' <summary>
    ''' Fourteen start and stop events: manual start, manual stop and auto stop at 0 to 2, then
    ''' remote start off and on load, starts on auxiliary or measured mains failure, scheduled off
    ''' and on load, demand start and island start. Ring network normal is 11, ring disconnected 12,
    ''' and 13 is reserved. In all three languages, the text at 12 ends with a space.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "输入口市电异常开机", "市电异常开机", "调度不带载开机", "调度带载开机", "需求开机", "孤岛开机", "环网正常", "环网断开 ", "保留"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "輸入口市電異常開機", "市電異常開機", "調度不帶載開機", "調度帶載開機", "需求開機", "孤島開機", "環網正常", "環網斷開 ", "保留"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "RemoteStartOffLoad", "RemoteStart OnLoad", "AuxMainsFail Start", "Mains Fail Start", "Scheduled Off Load", "Scheduled On Load", "Demand Start", "Island Start", "Ring Normal", "Ring Disconnection ", "Reserved"}

    ''' <summary>
    ''' Three hundred and twenty alarm names at positions 0 to 319. 0 to 22 are engine and generator
    ''' faults. Programmable sensors 1 to 5 take four entries each from 23 (open, high, low, wrong),
    ''' so sensor k open is 23 + 4(k − 1), giving 39 for sensor 5. Sensor 6 breaks that pattern and
    ''' sits at 233 to 236, because 43 is already fail to stop. Digital inputs 1 to 12 are 80 to 91,
    ''' inputs 13 to 26 are 243 to 256, and 261 to 319 are reserved.
    ''' </summary>
    Public AlarmStr_C() As String = _
            {"紧急停机报警", "超速报警", "欠速报警", "速度信号丢失", "发电过频", "发电欠频", "发电过压", "发电欠压", "起动失败报警", "发电过流", _
            "电流不平衡", "接地故障", "逆功率报警", "过功率报警", "失磁故障", "ECU通信失败", "ECU报警", "温度高输入报警", "油压低输入报警", "MSC ID错误", _
            "电压总线错误", "发电相序错误", "电压总线相序错误", _
            "可编程传感器1开路", "可编程传感器1高", "可编程传感器1低", "可编程传感器1错误", _
            "可编程传感器2开路", "可编程传感器2高", "可编程传感器2低", "可编程传感器2错误", _
            "可编程传感器3开路", "可编程传感器3高", "可编程传感器3低", "可编程传感器3错误", _
            "可编程传感器4开路", "可编程传感器4高", "可编程传感器4低", "可编程传感器4错误", _
            "可编程传感器5开路", "可编程传感器5高", "可编程传感器5低", "可编程传感器5错误", _
            "停机失败", "充电失败", "电池过压", "电池欠压", "同步失败", "GOV达到限制值", "AVR达到限制值", "发电容量不足", "电压不同步", "频率不同步", "相位不同步", _
            "市电开关报警", "发电开关报警", "市电合闸失败", "发电合闸失败", "市电分闸失败", "发电分闸失败", _
            "市电过频", "市电欠频", "市电过压", "市电欠压", "市电频率变化", "市电矢量漂移", "频率误差大警告", "MSC模块少", _
            "维护1时间到", "维护2时间到", "维护3时间到", "水位低报警", "爆震报警", "燃气泄漏报警", "发电逆相序", "发电缺相", "MSC1通信失败", "MSC2通信失败", "保留", "保留", _
            "开关量输入口1", "开关量输入口2", "开关量输入口3", "开关量输入口4", "开关量输入口5", "开关量输入口6", _
            "开关量输入口7", "开关量输入口8", "开关量输入口9", "开关量输入口10", "开关量输入口11", "开关量输入口12", _
            "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", _
            "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", _
            "DIN16通信失败", "DIN16输入1", "DIN16输入2", "DIN16输入3", "DIN16输入4", "DIN16输入5", "DIN16输入6", "DIN16输入7", "DIN16输入8", _
            "DIN16输入9", "DIN16输入10", "DIN16输入11", "DIN16输入12", "DIN16输入13", "DIN16输入14", "DIN16输入15", "DIN16输入16", "DOUT16通信失败", _
            "AIN24 1通信失败", "AIN24 1缸温高", "AIN24 1排温高", "AIN24 1缸温差大", _
            "AIN24 1传感器15开路", "AIN24 1传感器15高", "AIN24 1传感器15低", _
            "AIN24 1传感器16开路", "AIN24 1传感器16高", "AIN24 1传感器16低", _
            "AIN24 1传感器17开路", "AIN24 1传感器17高", "AIN24 1传感器17低", _
            "AIN24 1传感器18开路", "AIN24 1传感器18高", "AIN24 1传感器18低", _
            "AIN24 1传感器19开路", "AIN24 1传感器19高", "AIN24 1传感器19低", _
            "AIN24 1传感器20开路", "AIN24 1传感器20高", "AIN24 1传感器20低", _
            "AIN24 1传感器21开路", "AIN24 1传感器21高", "AIN24 1传感器21低", _
            "AIN24 1传感器22开路", "AIN24 1传感器22高", "AIN24 1传感器22低", _
            "AIN24 1传感器23开路", "AIN24 1传感器23高", "AIN24 1传感器23低", _
            "AIN24 1传感器24开路", "AIN24 1传感器24高", "AIN24 1传感器24低", _
            "AIN24 2通信失败", "AIN24 2缸温高", "AIN24 2排温高", "AIN24 2缸温差大", _
            "AIN24 2传感器15开路", "AIN24 2传感器15高", "AIN24 2传感器15低", _
            "AIN24 2传感器16开路", "AIN24 2传感器16高", "AIN24 2传感器16低", _
            "AIN24 2传感器17开路", "AIN24 2传感器17高", "AIN24 2传感器17低", _
            "AIN24 2传感器18开路", "AIN24 2传感器18高", "AIN24 2传感器18低", _
            "AIN24 2传感器19开路", "AIN24 2传感器19高", "AIN24 2传感器19低", _
            "AIN24 2传感器20开路", "AIN24 2传感器20高", "AIN24 2传感器20低", _
            "AIN24 2传感器21开路", "AIN24 2传感器21高", "AIN24 2传感器21低", _
            "AIN24 2传感器22开路", "AIN24 2传感器22高", "AIN24 2传感器22低", _
            "AIN24 2传感器23开路", "AIN24 2传感器23高", "AIN24 2传感器23低", _
            "AIN24 2传感器24开路", "AIN24 2传感器24高", "AIN24 2传感器24低", _
            "功率因数低", "波形失真度高", "发电电压不平衡", "MSC市电解列", "接地开关合闸失败", "接地开关分闸失败", "静态并联失败", "主控控制器失败", "保留", "保留", _
            "AIN8通信失败", _
            "AIN8传感器1开路", "AIN8传感器1高", "AIN8传感器1低", _
            "AIN8传感器2开路", "AIN8传感器2高", "AIN8传感器2低", _
            "AIN8传感器3开路", "AIN8传感器3高", "AIN8传感器3低", _
            "AIN8传感器4开路", "AIN8传感器4高", "AIN8传感器4低", _
            "AIN8传感器5开路", "AIN8传感器5高", "AIN8传感器5低", _
            "AIN8传感器6开路", "AIN8传感器6高", "AIN8传感器6低", _
            "AIN8传感器7开路", "AIN8传感器7高", "AIN8传感器7低", _
            "AIN8传感器8开路", "AIN8传感器8高", "AIN8传感器8低", _
            "可编程传感器6开路", "可编程传感器6高", "可编程传感器6低", "可编程传感器6错误", _
            "温度传感器开路", "发动机温度高", "发动机温度低", "油压传感器开路", "油压高", "油压低", _
            "开关量输入口13", "开关量输入口14", "开关量输入口15", "开关量输入口16", "开关量输入口17", "开关量输入口18", "开关量输入口19", _
            "开关量输入口20", "开关量输入口21", "开关量输入口22", "开关量输入口23", "开关量输入口24", "开关量输入口25", "开关量输入口26", _
            "ID错误", "交换机故障", "IP错误", "环网断开", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}

    ''' <summary>
    ''' Traditional-character alarm names at the same positions. In each AIN24 block of thirty-four,
    ''' the first entry is the communication failure, the next three are cylinder or exhaust alarms,
    ''' and channel n (15 to 24) then takes open, high and low. The first block starts at 130, so
    ''' channel n open is 134 + 3(n − 15). Channel 20 therefore gives open at 149, high at 150 and
    ''' low at 151. The second block is the same plus 34, putting channel 20 open at 183.
    ''' </summary>
    Public AlarmStr_TW() As String = _
            {"緊急停機報警", "超速報警", "欠速報警", "速度信號丟失", "發電過頻", "發電欠頻", "發電過壓", "發電欠壓", "起動失敗報警", "發電過流", _
            "電流不平衡", "接地故障", "逆功率報警", "過功率報警", "失磁故障", "ECU通信失敗", "ECU報警", "溫度高輸入報警", "油壓低輸入報警", "MSC ID錯誤", _
            "電壓總線錯誤", "發電相序錯誤", "電壓總線相序錯誤", _
            "可編程傳感器1開路", "可編程傳感器1高", "可編程傳感器1低", "可編程傳感器1錯誤", _
            "可編程傳感器2開路", "可編程傳感器2高", "可編程傳感器2低", "可編程傳感器2錯誤", _
            "可編程傳感器3開路", "可編程傳感器3高", "可編程傳感器3低", "可編程傳感器3錯誤", _
            "可編程傳感器4開路", "可編程傳感器4高", "可編程傳感器4低", "可編程傳感器4錯誤", _
            "可編程傳感器5開路", "可編程傳感器5高", "可編程傳感器5低", "可編程傳感器5錯誤", _
            "停機失敗", "充電失敗", "電池過壓", "電池欠壓", "同步失敗", "GOV達到限制值", "AVR達到限制值", "發電容量不足", "電壓不同步", "頻率不同步", "相位不同步", _
            "市電開關報警", "發電開關報警", "市電合閘失敗", "發電合閘失敗", "市電分閘失敗", "發電分閘失敗", _
            "市電過頻", "市電欠頻", "市電過壓", "市電欠壓", "市電頻率變化", "市電矢量漂移", "頻率誤差大警告", "MSC模塊少", _
            "維護1時間到", "維護2時間到", "維護3時間到", "水位低報警", "爆震報警", "燃氣洩漏報警", "發電逆相序", "發電缺相", "MSC1通信失敗", "MSC2通信失敗", "保留", "保留", _
            "開關量輸入口1", "開關量輸入口2", "開關量輸入口3", "開關量輸入口4", "開關量輸入口5", "開關量輸入口6", _
            "開關量輸入口7", "開關量輸入口8", "開關量輸入口9", "開關量輸入口10", "開關量輸入口11", "開關量輸入口12", _
            "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", _
            "PLC功能11", "PLC功能12", "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", _
            "DIN16通信失敗", "DIN16輸入1", "DIN16輸入2", "DIN16輸入3", "DIN16輸入4", "DIN16輸入5", "DIN16輸入6", "DIN16輸入7", "DIN16輸入8", _
            "DIN16輸入9", "DIN16輸入10", "DIN16輸入11", "DIN16輸入12", "DIN16輸入13", "DIN16輸入14", "DIN16輸入15", "DIN16輸入16", "DOUT16通信失敗", _
            "AIN24 1通信失敗", "AIN24 1缸溫高", "AIN24 1排溫高", "AIN24 1缸溫差大", _
            "AIN24 1傳感器15開路", "AIN24 1傳感器15高", "AIN24 1傳感器15低", _
            "AIN24 1傳感器16開路", "AIN24 1傳感器16高", "AIN24 1傳感器16低", _
            "AIN24 1傳感器17開路", "AIN24 1傳感器17高", "AIN24 1傳感器17低", _
            "AIN24 1傳感器18開路", "AIN24 1傳感器18高", "AIN24 1傳感器18低", _
            "AIN24 1傳感器19開路", "AIN24 1傳感器19高", "AIN24 1傳感器19低", _
            "AIN24 1傳感器20開路", "AIN24 1傳感器20高", "AIN24 1傳感器20低", _
            "AIN24 1傳感器21開路", "AIN24 1傳感器21高", "AIN24 1傳感器21低", _
            "AIN24 1傳感器22開路", "AIN24 1傳感器22高", "AIN24 1傳感器22低", _
            "AIN24 1傳感器23開路", "AIN24 1傳感器23高", "AIN24 1傳感器23低", _
            "AIN24 1傳感器24開路", "AIN24 1傳感器24高", "AIN24 1傳感器24低", _
            "AIN24 2通信失敗", "AIN24 2缸溫高", "AIN24 2排溫高", "AIN24 2缸溫差大", _
            "AIN24 2傳感器15開路", "AIN24 2傳感器15高", "AIN24 2傳感器15低", _
            "AIN24 2傳感器16開路", "AIN24 2傳感器16高", "AIN24 2傳感器16低", _
            "AIN24 2傳感器17開路", "AIN24 2傳感器17高", "AIN24 2傳感器17低", _
            "AIN24 2傳感器18開路", "AIN24 2傳感器18高", "AIN24 2傳感器18低", _
            "AIN24 2傳感器19開路", "AIN24 2傳感器19高", "AIN24 2傳感器19低", _
            "AIN24 2傳感器20開路", "AIN24 2傳感器20高", "AIN24 2傳感器20低", _
            "AIN24 2傳感器21開路", "AIN24 2傳感器21高", "AIN24 2傳感器21低", _
            "AIN24 2傳感器22開路", "AIN24 2傳感器22高", "AIN24 2傳感器22低", _
            "AIN24 2傳感器23開路", "AIN24 2傳感器23高", "AIN24 2傳感器23低", _
            "AIN24 2傳感器24開路", "AIN24 2傳感器24高", "AIN24 2傳感器24低", _
            "功率因數低", "波形失真度高", "發電電壓不平衡", "MSC市電解列", "接地開關合閘失敗", "接地開關分閘失敗", "靜態並聯失敗", "主控控制器失敗", "保留", "保留", _
            "AIN8通信失敗", _
            "AIN8傳感器1開路", "AIN8傳感器1高", "AIN8傳感器1低", _
            "AIN8傳感器2開路", "AIN8傳感器2高", "AIN8傳感器2低", _
            "AIN8傳感器3開路", "AIN8傳感器3高", "AIN8傳感器3低", _
            "AIN8傳感器4開路", "AIN8傳感器4高", "AIN8傳感器4低", _
            "AIN8傳感器5開路", "AIN8傳感器5高", "AIN8傳感器5低", _
            "AIN8傳感器6開路", "AIN8傳感器6高", "AIN8傳感器6低", _
            "AIN8傳感器7開路", "AIN8傳感器7高", "AIN8傳感器7低", _
            "AIN8傳感器8開路", "AIN8傳感器8高", "AIN8傳感器8低", _
            "可編程傳感器6開路", "可編程傳感器6高", "可編程傳感器6低", "可編程傳感器6錯誤", _
            "溫度傳感器開路", "發動機溫度高", "發動機溫度低", "油壓傳感器開路", "油壓高", "油壓低", _
            "開關量輸入口13", "開關量輸入口14", "開關量輸入口15", "開關量輸入口16", "開關量輸入口17", "開關量輸入口18", "開關量輸入口19", _
            "開關量輸入口20", "開關量輸入口21", "開關量輸入口22", "開關量輸入口23", "開關量輸入口24", "開關量輸入口25", "開關量輸入口26", _
            "ID錯誤", "交換機故障", "IP錯誤", "環網斷開", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", _
            "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}

    ''' <summary>
    ''' English alarm names at the same three hundred and twenty positions. The AIN8 block starts
    ''' with its communication failure at 208, and sensor k (1 to 8) takes open at 209 + 3(k − 1),
    ''' then high and low. Sensor 8 is therefore 230 to 232. Network alarms follow at 257 to 260,
    ''' and the fifty-nine reserved names fill the list to 319.
    ''' </summary>
    Public AlarmStr_E() As String = _
            {"Emergency Stop", "Over Speed", "Under Speed", "Loss of Speed Signal", "Gen Over Frequency", "Gen Under Frequency", "Gen Over Voltage", "Gen Under Voltage", "Fail to Start", "Over Current", _
            "Negative Seq Current", "Earth Fault", "Reverse Power", "Over Power", "Loss of Excition", "ECU Com Fail Alarm", "ECU Alarm", "Aux High Temp Alarm", "Aux Low OP Alarm", "MSC ID Error", _
            "Volt Bus Error", "Gen Phase Seq Wrong", "Bus Phase Seq Wrong", _
            "Flex. Sensor 1 Open", "Flex. Sensor 1 High", "Flex. Sensor 1 Low", "Flex. Sensor 1 Wrong", _
            "Flex. Sensor 2 Open", "Flex. Sensor 2 High", "Flex. Sensor 2 Low", "Flex. Sensor 2 Wrong", _
            "Flex. Sensor 3 Open", "Flex. Sensor 3 High", "Flex. Sensor 3 Low", "Flex. Sensor 3 Wrong", _
            "Flex. Sensor 4 Open", "Flex. Sensor 4 High", "Flex. Sensor 4 Low", "Flex. Sensor 4 Wrong", _
            "Flex. Sensor 5 Open", "Flex. Sensor 5 High", "Flex. Sensor 5 Low", "Flex. Sensor 5 Wrong", _
            "Fail to Stop", "Charge Alt Fail", "Battery Over Voltage", "Battery Under Voltage", "Fail to Sync", "GOV Reach Limit", "AVR Reach Limit", "Gen Insuffice Capacity", "Volt ASynchrony", "Freq ASynchrony", "Phase ASynchrony", _
            "Mains Breaker Alarm", "Gen Breaker Alarm", "Mains Close Failure", "Gen Close Failure", "Mains Open Failure", "Gen Open Failure", _
            "Mains Over Freq", "Mains Under Freq", "Mains Over Voltage", "Mains Under Voltage", "Mains ROCOF", "Mains Vector Shift", "Freq Error Too High", "MSC Too Few Sets", _
            "Maintenance Due", "Maintenance 2 Due", "Maintenance 3 Due", "Low Coolant Level", "Detonation Alarm", "Gas Leak Alarm", "Gen Reverse Phase", "Gen Loss Of Phase", "MSC1 Com Fail", "MSC2 Com Fail", "Reserved", "Reserved", _
            "Digital Input 1", "Digital Input 2", "Digital Input 3", "Digital Input 4", "Digital Input 5", "Digital Input 6", _
            "Digital Input 7", "Digital Input 8", "Digital Input 9", "Digital Input 10", "Digital Input 11", "Digital Input 12", _
            "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", _
            "PLC Function 11", "PLC Function 12", "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", _
            "DIN16 Com Fail", "DIN16 Input 1", "DIN16 Input 2", "DIN16 Input 3", "DIN16 Input 4", "DIN16 Input 5", "DIN16 Input 6", "DIN16 Input 7", "DIN16 Input 8", _
            "DIN16 Input 9", "DIN16 Input 10", "DIN16 Input 11", "DIN16 Input 12", "DIN16 Input 13", "DIN16 Input 14", "DIN16 Input 15", "DIN16 Input 16", "DOUT16 Com Fail", _
            "AIN24 1 Com Fail", "AIN24 1 Cyl Temp. High", "AIN24 1 ExhaustTempHigh", "AIN24 1 Cyl Temp. Diff", _
            "AIN24 1 Sensor 15 Open", "AIN24 1 Sensor 15 High", "AIN24 1 Sensor 15 Low", _
            "AIN24 1 Sensor 16 Open", "AIN24 1 Sensor 16 High", "AIN24 1 Sensor 16 Low", _
            "AIN24 1 Sensor 17 Open", "AIN24 1 Sensor 17 High", "AIN24 1 Sensor 17 Low", _
            "AIN24 1 Sensor 18 Open", "AIN24 1 Sensor 18 High", "AIN24 1 Sensor 18 Low", _
            "AIN24 1 Sensor 19 Open", "AIN24 1 Sensor 19 High", "AIN24 1 Sensor 19 Low", _
            "AIN24 1 Sensor 20 Open", "AIN24 1 Sensor 20 High", "AIN24 1 Sensor 20 Low", _
            "AIN24 1 Sensor 21 Open", "AIN24 1 Sensor 21 High", "AIN24 1 Sensor 21 Low", _
            "AIN24 1 Sensor 22 Open", "AIN24 1 Sensor 22 High", "AIN24 1 Sensor 22 Low", _
            "AIN24 1 Sensor 23 Open", "AIN24 1 Sensor 23 High", "AIN24 1 Sensor 23 Low", _
            "AIN24 1 Sensor 24 Open", "AIN24 1 Sensor 24 High", "AIN24 1 Sensor 24 Low", _
            "AIN24 2 Com Fail", "AIN24 2 Cyl Temp. High", "AIN24 2 ExhaustTempHigh", "AIN24 2 Cyl Temp. Diff", _
            "AIN24 2 Sensor 15 Open", "AIN24 2 Sensor 15 High", "AIN24 2 Sensor 15 Low", _
            "AIN24 2 Sensor 16 Open", "AIN24 2 Sensor 16 High", "AIN24 2 Sensor 16 Low", _
            "AIN24 2 Sensor 17 Open", "AIN24 2 Sensor 17 High", "AIN24 2 Sensor 17 Low", _
            "AIN24 2 Sensor 18 Open", "AIN24 2 Sensor 18 High", "AIN24 2 Sensor 18 Low", _
            "AIN24 2 Sensor 19 Open", "AIN24 2 Sensor 19 High", "AIN24 2 Sensor 19 Low", _
            "AIN24 2 Sensor 20 Open", "AIN24 2 Sensor 20 High", "AIN24 2 Sensor 20 Low", _
            "AIN24 2 Sensor 21 Open", "AIN24 2 Sensor 21 High", "AIN24 2 Sensor 21 Low", _
            "AIN24 2 Sensor 22 Open", "AIN24 2 Sensor 22 High", "AIN24 2 Sensor 22 Low", _
            "AIN24 2 Sensor 23 Open", "AIN24 2 Sensor 23 High", "AIN24 2 Sensor 23 Low", _
            "AIN24 2 Sensor 24 Open", "AIN24 2 Sensor 24 High", "AIN24 2 Sensor 24 Low", _
            "PF Low", "THD High", "Gen Volt Unbalance", "MSC Mains Decoupling", "Ground Relay Close Failure", "Ground Relay Open Failure", "Static Parallel Failure", "Main Controller Failure", "Reserved", "Reserved", _
            "AIN8 Com Fail", _
            "AIN8 Sensor 1 Open", "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", _
            "AIN8 Sensor 2 Open", "AIN8 Sensor 2 High", "AIN8 Sensor 2 Low", _
            "AIN8 Sensor 3 Open", "AIN8 Sensor 3 High", "AIN8 Sensor 3 Low", _
            "AIN8 Sensor 4 Open", "AIN8 Sensor 4 High", "AIN8 Sensor 4 Low", _
            "AIN8 Sensor 5 Open", "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", _
            "AIN8 Sensor 6 Open", "AIN8 Sensor 6 High", "AIN8 Sensor 6 Low", _
            "AIN8 Sensor 7 Open", "AIN8 Sensor 7 High", "AIN8 Sensor 7 Low", _
            "AIN8 Sensor 8 Open", "AIN8 Sensor 8 High", "AIN8 Sensor 8 Low", _
            "Flex. Sensor 6 Open", "Flex. Sensor 6 High", "Flex. Sensor 6 Low", "Flex. Sensor 6 Wrong", _
            "Temp Sensor Open", "Engine Temp High", "Engine Temp Low", "OP Sensor Open", "OP High", "OP Low", _
            "Digital Input 13", "Digital Input 14", "Digital Input 15", "Digital Input 16", "Digital Input 17", "Digital Input 18", "Digital Input 19", _
            "Digital Input 20", "Digital Input 21", "Digital Input 22", "Digital Input 23", "Digital Input 24", "Digital Input 25", "Digital Input 26", _
            "ID Error", "Switch Failure", "IP Error", "Ring Network Disconnection", _
            "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
            "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
            "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
            "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
            "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", _
            "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' Fifteen generating set states in the same order as EngState positions 0 to 14, worded as
    ''' delays and running states, such as "Preheat Time" and "Cooling Time". There is no position
    ''' 15, which in EngState is the after-stop delay.
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    ''' <summary>
    ''' Twenty-four display quantities. Positions 0 to 6 are mains phase voltages UA to UC, line
    ''' voltages UAB to UCA and frequency, and 7 to 13 are the same seven readings for the
    ''' generator. A generator reading is therefore its mains counterpart plus seven, as in UBC at 4
    ''' for mains and 11 for the generator. 14 to 16 are phase currents A to C, and 17 to 23 are
    ''' engine and power readings ending with reactive power.
    ''' </summary>
    Public Display_Item_C() As String = {"市电UA", "市电UB", "市电UC", "市电UAB", "市电UBC", "市电UCA", "市电频率", "发电UA", "发电UB", "发电UC", "发电UAB", "发电UBC", "发电UCA", "发电频率", _
    "A相电流", "B相电流", "C相电流", "水温", "油压", "燃油位", "转速", "电池电压", "有功功率", "无功功率"}
    Public Display_Item_TW() As String = {"市電UA", "市電UB", "市電UC", "市電UAB", "市電UBC", "市電UCA", "市電頻率", "發電UA", "發電UB", "發電UC", "發電UAB", "發電UBC", "發電UCA", "發電頻率", _
    "A相電流", "B相電流", "C相電流", "水溫", "油壓", "燃油位", "轉速", "電池電壓", "有功功率", "無功功率"}
    Public Display_Item_E() As String = {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency", "Gen UA", "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency", _
    "Current A", "Current B", "Current C", "Temperature", "Pressure", "Fuel Level", "Engine Speed", "Battery Voltage", "Active Power", "Reactive Power"}

    ''' <summary>
    ''' Three mute settings: no mute at 0, mute only by key press at 1, and full mute at 2.
    ''' </summary>
    Public Mute_Item_C() As String = {"不静音", "仅按键静音", "静音"}
    Public Mute_Item_TW() As String = {"不靜音", "僅按鍵靜音", "靜音"}
    Public Mute_Item_E() As String = {"No Mute", "Just Mute Press Key", "Mute"}

    ''' <summary>
    ''' Two alarm actions: trip and stop at 0 and auxiliary mains failure at 1.
    ''' </summary>
    Public AlarmAction_C() As String = {"跳闸停机", "辅助市电失败"}
    Public AlarmAction_TW() As String = {"跳閘停機", "輔助市電失敗"}
    Public AlarmAction_E() As String = {"Trip and Stop", "Auxiliary mains fail"}

    ''' <summary>
    ''' Two governor output paths: internal relays at 0 and internal analogue at 1. AvrOut below
    ''' adds "None" in front, which shifts both paths up by one. Internal analogue is 1 here but 2
    ''' in AvrOut, so the two lists cannot share a position.
    ''' </summary>
    Public GovOut_C() As String = {"内部继电器", "内部模拟量"}
    Public GovOut_TW() As String = {"內部繼電器", "內部模擬量"}
    Public GovOut_E() As String = {"Internal Relays", "Internal Analogue"}

    ''' <summary>
    ''' Three AVR output paths: none at 0, internal relays at 1, internal analogue at 2.
    ''' </summary>
    Public AvrOut_C() As String = {"无", "内部继电器", "内部模拟量"}
    Public AvrOut_TW() As String = {"無", "內部繼電器", "內部模擬量"}
    Public AvrOut_E() As String = {"None", "Internal Relays", "Internal Analogue"}
    ''' <summary>
    ''' Three governor adjustment choices: none at 0, adjust to the rated frequency at 1, adjust to
    ''' the centre point at 2. AVR below uses the same positions, with rated voltage in place of
    ''' rated frequency at 1.
    ''' </summary>
    Public GOV_C() As String = {"无", "调整额定频率", "调整中心点"}
    Public GOV_TW() As String = {"無", "調整額定頻率", "調整中心點"}
    Public GOV_E() As String = {"None", "Adjust to Rated Frequency", "Adjust to Center Point"}
    ''' <summary>
    ''' AVR counterpart of GOV with identical positions: 0 none, 1 adjust to rated voltage, 2 adjust
    ''' to the centre point. Position 2 has the same text in both lists.
    ''' </summary>
    Public AVR_C() As String = {"无", "调整额定电压", "调整中心点"}
    Public AVR_TW() As String = {"無", "調整額定電壓", "調整中心點"}
    Public AVR_E() As String = {"None", "Adjust to Rated Voltage", "Adjust to Center Point"}
    ''' <summary>
    ''' Thirteen source quantities at positions 0 to 12, each text starting with its position number
    ''' without zero padding. The prefix width therefore changes from one digit to two at position
    ''' 10. Because of that, sorting these strings as text would place "10 ..." before "2 ...",
    ''' unlike the zero-padded lists above.
    ''' </summary>
    Public Function_C() As String = {"0 未使用", "1 发动机转速", "2 发动机温度", "3 机油压力", "4 燃油位", "5 可编程传感器1", "6 可编程传感器2", "7 电池电压", "8 充电机电压", "9 总有功功率", "10 总无功功率", "11 总视在功率", "12 PLC变量X1"}
    Public Function_TW() As String = {"0 未使用", "1 發動機轉速", "2 發動機溫度", "3 機油壓力", "4 燃油位", "5 可編程傳感器1", "6 可編程傳感器2", "7 電池電壓", "8 充電機電壓", "9 總有功功率", "10 總無功功率", "11 總視在功率", "12 PLC變量X1"}
    Public Function_E() As String = {"0 Not Used ", "1 Engine Speed", "2 Engine Temperature", "3 Engine Oil Pressure", "4 Fuel Level", "5 Flexible Sensor 1", "6 Flexible Senser 2", "7 Battery Voltage", "8 Charger Voltage", "9 Active Power", "10 Reactive Power", "11 Apparent Power", "12 PLC Variable X1"}

    ''' <summary>
    ''' Four modes in the order test, auto, manual, stop. This is not the order of SDModule, so
    ''' Manual is 2 here and 1 there, and Stop is 3 here and 0 there.
    ''' </summary>
    Public MutiMode_C() As String = {"测试模式", "自动模式", "手动模式", "停机模式"}
    Public MutiMode_TW() As String = {"測試模式", "自動模式", "手動模式", "停機模式"}
    Public MutiMode_E() As String = {"Test Mode", "Auto Mode", "Manual Mode", "Stop Mode"}

    ''' <summary>
    ''' Seven automatic running strategies: priority 0, normal 1, war 2, balanced run 3, economical
    ''' fuel use 4, then war 2 at 5 and normal 2 at 6. The second variants are in the reverse order
    ''' from Input_10, where normal 2 (70) comes before war 2 (71).
    ''' </summary>
    Public AutoMode_C() As String = {"自动优先级", "自动平时模式", "自动战时模式", "自动均衡运行", "自动经济油耗", "自动战时2模式", "自动平时2模式"}
    Public AutoMode_TW() As String = {"自動優先級", "自動平時模式", "自動戰時模式", "自動均衡運行", "自動經濟油耗", "自動戰時2模式", "自動平時2模式"}
    Public AutoMode_E() As String = {"Auto Priority", "Auto Normal Mode", "Auto War Mode", "Auto Balanced Run", "Auto Economical Fuel Consumption", "Auto War Mode 2", "Auto Normal Mode 2"}

    ''' <summary>
    ''' Three PLC program states: normal 0, PLC failure 1, PLC empty 2. "PLC" stays in Latin letters
    ''' in every language.
    ''' </summary>
    Public PLCStatus_C() As String = {"正常", "PLC故障", "PLC空"}
    Public PLCStatus_TW() As String = {"正常", "PLC故障", "PLC空"}
    Public PLCStatus_E() As String = {"Normal", "PLC Failure", "PLC Empty"}

    ''' <summary>
    ''' Three USB states: normal 0, not connected 1, error 2. The positions and Chinese text are the
    ''' same as UDisk; this list uses "Not Connected" and "Normal" as its English wording.
    ''' </summary>
    Public USBStatus_C() As String = {"正常", "未连接", "错误"}
    Public USBStatus_TW() As String = {"正常", "未連接", "錯誤"}
    Public USBStatus_E() As String = {"Normal", "Not Connected", "Error"}

End Module
