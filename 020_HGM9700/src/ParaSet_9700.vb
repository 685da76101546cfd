''' <summary>
''' The HGM9700's lists and message texts, in the three languages (_C, _TW, _E, matched by
''' position). The controller shares them with its sibling HGM8510 (expansion modules, event log,
''' inputs); the messages are the 9000 family's, in the numbering of info_Text.
''' </summary>
Module ParaSet_9700
    ''' <summary>
    ''' Each list comes in three forms, matched by position: _C in Simplified Chinese, _TW in
    ''' Traditional Chinese and _E in English. The three must keep the same length and order,
    ''' because one index picks the same item in each. These are public fields of a Module, so they
    ''' are shared across the whole program, and any caller can overwrite an element for every later
    ''' reader. The Action lists hold 8 entries, from 0 None to 7 Shutdown.
    ''' </summary>
    Public Action_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸", "跳闸停机", "报警停机"}
    ''' <summary>
    ''' Traditional Chinese form of Action_C. The slots run from the mildest action to the hardest,
    ''' which is the reverse of PLCAlarmType in PLC_Define. For slot a from 1 to 7, the same
    ''' action's PLCAlarmType value is 7 - a: Warning at slot 1 goes with 警告7 = 6, and Shutdown at
    ''' slot 7 goes with 报警停机1 = 0. Slot 0, None, has no PLCAlarmType counterpart. Reordering these
    ''' slots without reordering the enum breaks that reverse pairing.
    ''' </summary>
    Public Action_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘", "跳閘停機", "報警停機"}
    ''' <summary>
    ''' Slots 1 to 7 hold the same English texts as PLC_Define.TypeStr_E, read backwards:
    ''' TypeStr_E(t) equals Action_E(7 - t), so t = 2 gives Trip at slot 5. Slot 4 reads Safety
    ''' Stop, while both Chinese lists spell out safety trip and stop, so text in one language is no
    ''' key to another; compare positions. TypeStr_E is its own private array, so changing an entry
    ''' here leaves it unchanged.
    ''' </summary>
    Public Action_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}

    ''' <summary>
    ''' Same 8 slots as Action_*. In the Chinese, entries 5 and 6 add the word for alarm; the
    ''' English is identical to Action_E.
    ''' </summary>
    Public ActionStr_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸报警", "跳闸停机报警", "报警停机"}
    ''' <summary>
    ''' Traditional Chinese form of ActionStr_C, with the same 8 slots. Against Action_TW, only
    ''' slots 5 and 6 differ, each with 報警 added at the end; slots 0 to 4 and slot 7 are the same
    ''' strings. Choosing ActionStr_* rather than Action_* therefore changes the shown text only for
    ''' those two actions, and a given index means the same action in both lists.
    ''' </summary>
    Public ActionStr_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘報警", "跳閘停機報警", "報警停機"}
    ''' <summary>
    ''' Matches Action_E entry for entry, but it is built from its own array literal, so it is a
    ''' separate array. Writing ActionStr_E(5) leaves Action_E(5) as it was, and the two drift apart
    ''' if only one is edited. A comparison of English text across the two lists finds no slot that
    ''' differs, whereas in Chinese slots 5 and 6 differ.
    ''' </summary>
    Public ActionStr_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}

    ''' <summary>
    ''' 0 acts when the contact closes, 1 when it opens.
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    ''' <summary>
    ''' Traditional Chinese form of InputAv_C. The list has only indices 0 and 1, so a polarity
    ''' value of 2 or more, or below 0, used directly as an index raises IndexOutOfRangeException
    ''' instead of showing any text. A value taken from the controller or a file must be in that
    ''' range before the lookup.
    ''' </summary>
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    ''' <summary>
    ''' English form with the same two slots: index 0 acts on a closing contact and index 1 on an
    ''' opening one, in all three lists. A third option has to be added at index 2 in _C, _TW and _E
    ''' together, because one index selects the same item in each.
    ''' </summary>
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' Index 3 (Never) keeps the input from acting at all. Indices 0 to 2 differ only in when it
    ''' starts to act: from safety-on, from cranking, or always.
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    ''' <summary>
    ''' Traditional Chinese form of InputRanage_C, with the name spelled as in the other two lists.
    ''' It has four slots, 0 to 3; a stored value of 4 or more lies outside every one of the three
    ''' lists.
    ''' </summary>
    Public InputRanage_TW() As String = {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    ''' <summary>
    ''' English form. Never is the last slot, not the first, so index 0 is not the disabled state: a
    ''' value of 0 selects From Safety On, and only 3 keeps the input from acting. The first three
    ''' slots are ordered by how early the input may act: 0 after the safety-on delay, 1 from the
    ''' start of cranking, 2 at all times.
    ''' </summary>
    Public InputRanage_E() As String = {"From Safety On", "From Starting", "Always", "Never"}

    ''' <summary>
    ''' The Input_10 lists hold 100 entries, 00 to 99, and each two-digit prefix equals its index.
    ''' Slots 01, 24, 25, 35, 55, 76, 77 and 82 to 99 are Reserved placeholders that keep later
    ''' entries at their numbers. A few functions read alike in more than one slot; 17 and 79 have
    ''' identical Chinese text, for example. Find an entry by its index, never by its text.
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
    ''' Same 100 slots and prefixes as Input_10_C, including the Reserved run from 82 to 99.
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
    ''' Several English entries end in a space (09, 10, 11, 13, 14, 30). The space is part of the
    ''' string, so a text comparison must include it exactly, which is one more reason to work by
    ''' index. The slots and prefixes match Input_10_C one for one.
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
    ''' 14 event texts. 0 to 2 are manual start, manual stop and auto stop, followed by the start
    ''' causes. 11 and 12 are ring network states, and 12 ends in a space in every language.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "输入口市电异常开机", "市电异常开机", "调度不带载开机", "调度带载开机", "需求开机", "孤岛开机", "环网正常", "环网断开 ", "保留"}
    ''' <summary>
    ''' Traditional Chinese form of StartEvent_C, with 14 slots from 0 to 13; slot 13 is Reserved.
    ''' In each start-cause pair, off-load comes before on-load: 3 is remote off-load and 4 remote
    ''' on-load, 7 is scheduled off-load and 8 scheduled on-load. Input_10 puts the remote pair the
    ''' other way round, 28 on load and then 29 off load, so the same cause has different indices in
    ''' the two lists.
    ''' </summary>
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "輸入口市電異常開機", "市電異常開機", "調度不帶載開機", "調度帶載開機", "需求開機", "孤島開機", "環網正常", "環網斷開 ", "保留"}
    ''' <summary>
    ''' English form. The spacing inside the texts is not uniform: slot 3, RemoteStartOffLoad, has
    ''' no spaces, while slot 4, RemoteStart OnLoad, has one. A trimmed or retyped text can
    ''' therefore fail to match the stored string, and only positions identify entries reliably.
    ''' Slots 11 and 12 describe the state of the ring network rather than a start or a stop.
    ''' </summary>
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "RemoteStartOffLoad", "RemoteStart OnLoad", "AuxMainsFail Start", "Mains Fail Start", "Scheduled Off Load", "Scheduled On Load", "Demand Start", "Island Start", "Ring Normal", "Ring Disconnection ", "Reserved"}

    ''' <summary>
    ''' Alarm texts by alarm index, 320 slots from 0 to 319. InitPLCAlarmStr uses this list's length
    ''' as the item count for all seven PLC alarm lists. Layout: 0 to 22 engine, generator and bus
    ''' faults; 23 to 42 flexible sensors 1 to 5, four texts each (open, high, low, wrong); 43 to 79
    ''' stop, charge, battery, sync, breaker, mains and maintenance alarms; 80 to 91 digital inputs
    ''' 1 to 12; 92 to 111 PLC functions 1 to 20; 112 to 129 DIN16 and DOUT16; 130 to 197 the two
    ''' AIN24 modules, 34 slots each, with module 2 starting at 164.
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
    ''' Traditional Chinese form of AlarmStr_C. The layout continues: 198 to 207 further generator
    ''' alarms, 208 to 232 AIN8, 233 to 236 flexible sensor 6, 237 to 242 engine temperature and oil
    ''' pressure sensor alarms, 243 to 256 digital inputs 13 to 26, 257 to 260 ID, switch, IP and
    ''' ring network faults, and 261 to 319 Reserved. Digital input 13 therefore sits at 243, not
    ''' after input 12 at 91. InitPLCAlarmStr loops to AlarmStr_C.Length but indexes the active
    ''' language's list, so this list needs at least as many entries, or building it in Traditional
    ''' Chinese raises IndexOutOfRangeException.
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
    ''' English form, with the same 320 positions. Two labels built by InitPLCAlarmStr with English
    ''' active: type 6 (Warning) with index 1 gives code 1 + 6 * 240 = 1441 and the text
    ''' [Warning001]-Over Speed; type 0 with index 243 gives code 243 and [Shutdown243]-Digital
    ''' Input 13. The English wording does not always follow the Chinese: slot 10 reads Negative Seq
    ''' Current, and slot 68 Maintenance Due has no number. Translations must be matched by slot,
    ''' and the code comes from the slot, not the text.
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
    ''' 24 items. Mains phase and line voltages and frequency take 0 to 6, and the generator values
    ''' take 7 to 13 in the same order, so a generator item is its mains item + 7 (mains UAB at 3
    ''' pairs with generator UAB at 10). Phase currents A to C take 14 to 16.
    ''' </summary>
    Public Display_Item_C() As String = {"市电UA", "市电UB", "市电UC", "市电UAB", "市电UBC", "市电UCA", "市电频率", "发电UA", "发电UB", "发电UC", "发电UAB", "发电UBC", "发电UCA", "发电频率", _
    "A相电流", "B相电流", "C相电流", "水温", "油压", "燃油位", "转速", "电池电压", "有功功率", "无功功率"}
    ''' <summary>
    ''' Traditional Chinese form of Display_Item_C. After the phase currents come the engine and
    ''' power values: 17 coolant temperature (水溫), 18 oil pressure, 19 fuel level, 20 engine speed,
    ''' 21 battery voltage, 22 active power and 23 reactive power. The pairing of mains and
    ''' generator items by an offset of 7 holds only for indices 0 to 13; index 14 is current A, not
    ''' a third group of voltages.
    ''' </summary>
    Public Display_Item_TW() As String = {"市電UA", "市電UB", "市電UC", "市電UAB", "市電UBC", "市電UCA", "市電頻率", "發電UA", "發電UB", "發電UC", "發電UAB", "發電UBC", "發電UCA", "發電頻率", _
    "A相電流", "B相電流", "C相電流", "水溫", "油壓", "燃油位", "轉速", "電池電壓", "有功功率", "無功功率"}
    ''' <summary>
    ''' English form, with the 24 slots of the Chinese lists. Some labels are shorter than the
    ''' Chinese: slot 17 is only Temperature where both Chinese lists name water temperature, and
    ''' slot 18 is Pressure for oil pressure. Valid indices are 0 to 23; 24 or more, or a negative
    ''' value, raises IndexOutOfRangeException on lookup.
    ''' </summary>
    Public Display_Item_E() As String = {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency", "Gen UA", "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency", _
    "Current A", "Current B", "Current C", "Temperature", "Pressure", "Fuel Level", "Engine Speed", "Battery Voltage", "Active Power", "Reactive Power"}

    ''' <summary>
    ''' Each value is an index passed to Info() to fetch message text, as ReadReport does with 通讯失败
    ''' and 错误. Keep existing numbers and add new texts at the end.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败 = 1
        写入数据失败 = 2
        文件类型错误 = 3
        打开文件时出错 = 4
        提示 = 5
        警告 = 6
        错误 = 7
        读取配置完成 = 8
        模块配置写入完成 = 9
        未连接 = 10
        已连接 = 11
        清除历史记录提示 = 12
        字符不存在_请选用其它字符 = 13
        误差太大_不能写入 = 14
        警告报警 = 15
        停机报警 = 16
        跳闸报警 = 17
        关于 = 18
        同样的设置已经存在输入口 = 19
        确认将配置写入模块_非专业人员请勿操作 = 20
        清除历史记录失败 = 21
        清除历史记录成功 = 22
        读取配置数据错误 = 23
        初始化配置文件不存在_请与厂家联系 = 24
        修改 = 25
        的默认配置后再重新起动 = 26
        初始化错误 = 27
        保存 = 28
        文件保存成功 = 29
        文件不存在 = 30
        缺少字库文件_请与厂家联系 = 31
        保存历史记录成功 = 32
        没有要保存的内容 = 33
        新建 = 34
        密码输入不一致 = 35
        密码错误或无权操作 = 36
        跳闸不停机 = 37
        字库不正确_请与厂家联系 = 38
        确定要取消 = 39
        读历史记录成功 = 40
        读历史记录失败 = 41
        开停机事件 = 42
        停机报警事件 = 43
        跳闸停机报警 = 44
        网络检测失败 = 45
        跳闸不停机报警 = 46
        输入显示内容 = 47
        输入站点信息 = 48
        退出 = 49
        输入传感器名称 = 50
        是否打开此应用程序 = 51
        打印完毕 = 52
        打印发生错误 = 53
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替 = 54
        输入维护报警显示字符串 = 55
        输出口备注显示字符串 = 56
        请选择正确的控制器型号 = 57
        传感器公共端是否已接地 = 58
        文件错误请与厂家联系 = 59
        该型号控制器的测试软件尚未上传 = 60
        网络连接超时 = 61
        输入显示内容9560 = 62
        跳闸报警2 = 63
        模块状态事件 = 64
        输入控制器描述 = 65
        确定删除该曲线吗 = 66
        请输入曲线名称 = 67
        该点的坐标不能小于前一个坐标点 = 68
        确定删除吗 = 69
        只能通过USB连接后写入 = 70
        通讯已连接是否读取配置 = 71
        只能放置半行 = 72
        确定这样操作 = 73
        恢复成功 = 74
        单位 = 75
        最多选择3项 = 76
        读字库失败 = 77
    End Enum

    ''' <summary>
    ''' Position i holds the message of info_Text value i (0 to 77): the family's texts, with 72 to 77
    ''' the messages only the HGM8510 and HGM9700 show.
    ''' </summary>
    Public info_Text_C() As String = {
        "通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示",
        "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接",
        "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 停 机 ",
        "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误",
        "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!",
        "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!",
        "密码错误或无权操作!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败",
        "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", " 跳 闸 报 警 ", "输入显示内容,如：温度高警告",
        "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!",
        "用户自定标签中存在新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系",
        "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述",
        "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "只能通过USB连接后写入", "通讯已连接，是否读取配置?",
        "只能放置半行", "确定这样操作?", "恢复成功", "单位", "最多选择3项", "读字库失败"}
    ''' <summary>
    ''' Traditional Chinese messages, one for each info_Text value, 78 entries from 0 to 77 in the
    ''' order of info_Text_C. InPW uses two of them: 5 (提示) as the form title and the message box
    ''' caption, and 36 for the wrong-password message. Entry 12 contains vbCrLf and shows on two
    ''' lines. Entries 15, 16, 17 and 46 put spaces between the characters, and a text comparison
    ''' must keep them. A new message goes at the end of the enum and of all three arrays at the
    ''' same position, or the arrays no longer line up with the enum.
    ''' </summary>
    Public info_Text_TW() As String = {
        "通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示",
        "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接",
        "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 停 機 ",
        "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤",
        "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!",
        "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!",
        "密碼錯誤或無權操作!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗",
        "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", " 跳 閘 報 警 ", "輸入顯示內容,如：溫度高警告",
        "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!",
        "用戶自定標簽中存在新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請與廠家聯繫",
        "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述",
        "確定删除該曲綫嗎?", "請輸入曲綫名稱", "該點的X坐標值不能小于前一個坐標點", "確定删除嗎?", "只能通過USB連接後寫入", "通訊已連接，是否讀取配置?",
        "只能放置半行", "確定這樣操作?", "恢復成功", "單位", "最多選擇3項", "讀字庫失敗"}
    ''' <summary>
    ''' English messages for the same 78 positions. Several contain vbCrLf, so the message box
    ''' breaks them into lines: 12 twice, and 20, 54 and 71 once each. The Chinese forms of 20, 54
    ''' and 71 have no break, so line breaks differ by language. Positions 66 and 69 are both
    ''' Confirmed to delete? here although the Chinese texts differ, and 47 and 62 both begin with
    ''' Enter remarks. The English text alone therefore cannot identify a message; use the info_Text
    ''' value.
    ''' </summary>
    Public info_Text_E() As String = {
        "The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "An error occurs as the document is opened!", "Info",
        "Warn", "Error", "Read configuration completed!", "Write configuration completed!", "COM Err", "COM OK",
        "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " Warn ", " Shutdown ", " Trip and Stop ",
        "About", "The options of the same hases already exist to input.", "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!",
        "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!",
        "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!",
        "The password err or no power to operate!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!",
        "Start Stop", "Shutdown", "Trip and Stop", "Network detect is failed!", " Trip ", "Enter remarks(e.g. High Temperature Warn).",
        "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", "Print Error!",
        "User defined labels have new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer",
        "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", " Trip ", "Module Status", "Input display string",
        "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", "Only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?",
        "Only half a line can be placed", "Are you sure to do this?", "Restore OK", "Unit", "Select 3 items at most", "Read fonts failed"}
End Module
