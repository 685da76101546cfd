''' <summary>
''' Texts of the 3020 screens and messages in the three languages: _C simplified Chinese, _TW
''' traditional Chinese, _E English. Info, AddComboItem and GetLanString pick one by Common.Language.
''' </summary>
Module ParaSet_3020
    ''' <summary>
    ''' Each member's value is the index of its text in info_Text_C, info_Text_TW and info_Text_E.
    ''' </summary>
    Public Enum info_Text
        提示
        读取数据失败
        读取配置完成
        写入数据失败
        模块配置写入完成
        读数据成功
        写数据成功
        开停机事件
        停机报警事件
        读历史记录成功
        读历史记录失败
        清除历史记录成功
        清除历史记录失败
        被其它机器锁定中_是否解锁
        请先读一次配置
        请选择正确的控制器型号
        请输入密码
        密码错误
        确定
        取消
        读取历史记录
        清除历史记录
        事件类型
        事件
        时间
        写入
    End Enum
    ''' <summary>
    ''' The order must follow the info_Text enum, whose member values are the indexes here. For
    ''' example, info_Text.写入 is member 25, so each of the three arrays needs 26 texts. A member
    ''' added to the enum without a text in all three arrays would point past the end of an array.
    ''' </summary>
    Public info_Text_C() As String = {"提示", "读取数据失败!", "读取配置完成!", "写入数据失败!", "模块配置写入完成!", "读数据成功!", "写数据成功!", "开停机事件", "停机报警事件",
        "读历史记录成功!", "读历史记录失败!", "清除历史记录成功!", "清除历史记录失败!", "被其它机器锁定中,是否解锁?", "请先读一次配置!", "请选择正确的控制器型号!",
        "请输入密码:", "密码错误!", "确定", "取消", "读取历史记录", "清除历史记录", "事件类型", "事件", "时间", "写入"}
    ''' <summary>
    ''' The traditional Chinese texts sit at the same positions as the simplified ones: entry i here
    ''' is entry i of info_Text_C. The count has to stay equal to the enum's member count.
    ''' </summary>
    Public info_Text_TW() As String = {"提示", "讀取數據失敗!", "讀取配置完成!", "寫入數據失敗!", "模塊配置寫入完成!", "讀數據成功!", "寫數據成功!", "開停機事件", "停機報警事件",
        "讀歷史記錄成功!", "讀歷史記錄失敗!", "清除歷史記錄成功!", "清除歷史記錄失敗!", "被其它機器鎖定中,是否解鎖?", "請先讀一次配置!", "請選擇正確的控制器型號!",
        "請輸入密碼:", "密碼錯誤!", "確定", "取消", "讀取歷史記錄", "清除歷史記錄", "事件類型", "事件", "時間", "寫入"}
    ''' <summary>
    ''' The English texts keep the same positions. Entry 13 is a yes/no question and entry 16 a
    ''' prompt, so the wording has to keep those forms in every language.
    ''' </summary>
    Public info_Text_E() As String = {"Info", "Reading data failed!", "Read configuration completed!", "Write data failed!", "Module configuration written!", "Data read!", "Data written!", "Start/Stop Event", "Shutdown Event",
        "Event log read!", "Reading the event log failed!", "Event log cleared!", "Clearing the event log failed!", "Locked by another machine, unlock it?", "Please read the configuration first!", "Please choose the right controller model!",
        "Please input the password:", "Wrong password!", "OK", "Cancel", "Read Event Log", "Clear Event Log", "Event Type", "Event", "Time", "Write"}

    ''' <summary>Start and stop causes of the event log (record kind 0), by the record's low byte.</summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "模拟市电异常开机", "市电异常开机", "定时开机", "定时停机"}
    ''' <summary>
    ''' The index is the record's low byte, so only codes 0 to 8 have a text. For example, low byte
    ''' 3 gives the remote start without load, and low byte 9 or more falls outside all three
    ''' arrays.
    ''' </summary>
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "模擬市電異常開機", "市電異常開機", "定時開機", "定時停機"}
    ''' <summary>
    ''' The English texts keep the order of StartEvent_C, so one index serves all three languages.
    ''' </summary>
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start Off Load", "Remote Start On Load", "Aux Mains Fail Start", "Mains Fail Start", "Scheduled Start", "Scheduled Stop"}

    ''' <summary>
    ''' Shutdown alarms, one text per bit of the status words 1 (JianKong2) and 2 (JianKong3).
    ''' An empty text is a reserved bit.
    ''' </summary>
    Public ShutDown1_C() As String = {"紧急停机", "超速报警停机", "欠速报警停机", "速度信号丢失停机", "发电过频报警停机", "发电欠频报警停机", "发电过压报警停机", "发电欠压报警停机",
        "发电过流报警停机", "起动失败报警停机", "高温报警停机", "低油压报警停机", "无发电报警停机", "输入口报警停机", "低燃油报警停机", "低冷却液位报警停机"}
    ''' <summary>
    ''' There are 16 texts, one for each of bits 0 to 15. Bit n of status word 1 is index n. For
    ''' example, a word value of &amp;H0201 sets bits 0 and 9: emergency stop and failed to start.
    ''' </summary>
    Public ShutDown1_TW() As String = {"緊急停機", "超速報警停機", "欠速報警停機", "速度信號丟失停機", "發電過頻報警停機", "發電欠頻報警停機", "發電過壓報警停機", "發電欠壓報警停機",
        "發電過流報警停機", "起動失敗報警停機", "高溫報警停機", "低油壓報警停機", "無發電報警停機", "輸入口報警停機", "低燃油報警停機", "低冷卻液位報警停機"}
    ''' <summary>
    ''' These are the English texts of word 1, in the same bit order.
    ''' </summary>
    Public ShutDown1_E() As String = {"Emergency Stop", "Over Speed Shutdown", "Under Speed Shutdown", "Loss of Speed Signal", "Gen Over Frequency", "Gen Under Frequency", "Gen Over Voltage", "Gen Under Voltage",
        "Gen Over Current", "Failed to Start", "High Temp Shutdown", "Low OP Shutdown", "No Gen Shutdown", "Input Shutdown", "Low Fuel Level Shutdown", "Low Coolant Level Shutdown"}
    ''' <summary>
    ''' Only bits 0 to 9 of word 2 have a text. The last six entries are empty, so anything that
    ''' lists set bits has to skip empty texts.
    ''' </summary>
    Public ShutDown2_C() As String = {"温度传感器开路停机", "油压传感器开路停机", "燃油位传感器开路停机", "可编程传感器开路停机", "可编程传感器报警停机", "维护时间到报警停机", "过功率报警停机", "ECU停机报警",
        "ECU通信失败停机报警", "电流不平衡停机报警", "", "", "", "", "", ""}
    ''' <summary>
    ''' The empty entries must stay at the end, so that the bit positions line up with the other
    ''' languages.
    ''' </summary>
    Public ShutDown2_TW() As String = {"溫度傳感器開路停機", "油壓傳感器開路停機", "燃油位傳感器開路停機", "可編程傳感器開路停機", "可編程傳感器報警停機", "維護時間到報警停機", "過功率報警停機", "ECU停機報警",
        "ECU通信失敗停機報警", "電流不平衡停機報警", "", "", "", "", "", ""}
    ''' <summary>
    ''' The English texts of word 2 keep the same bit positions and the same empty tail.
    ''' </summary>
    Public ShutDown2_E() As String = {"Temp Sensor Open", "OP Sensor Open", "Fuel Level Sensor Open", "Flexible Sensor Open", "Flexible Sensor Shutdown", "Maintenance Due Shutdown", "Over Power Shutdown", "ECU Shutdown",
        "ECU Com Fail Shutdown", "Current Imbalance Shutdown", "", "", "", "", "", ""}

    ''' <summary>Shutdown alarms of the event log (record kind 1): words 1 and 2 in bit order.</summary>
    Public EventShutDown_C() As String = ShutDown1_C.Concat(ShutDown2_C.Take(10)).ToArray
    ''' <summary>
    ''' Module fields are initialized in textual order, so the ShutDown arrays must be declared
    ''' above these lines. Otherwise Concat would run on Nothing when the module starts. The result
    ''' holds 16 + 10 = 26 texts. Event code 16 is therefore word 2 bit 0, the temperature sensor
    ''' open, because Take(10) drops the six reserved texts.
    ''' </summary>
    Public EventShutDown_TW() As String = ShutDown1_TW.Concat(ShutDown2_TW.Take(10)).ToArray
    ''' <summary>
    ''' Built the same way, this array has the same 26 codes in English.
    ''' </summary>
    Public EventShutDown_E() As String = ShutDown1_E.Concat(ShutDown2_E.Take(10)).ToArray

    ''' <summary>Warnings, one text per bit of the status words 8 (JianKong9) and 9 (JianKong10).</summary>
    Public Alarm1_C() As String = {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", "充电失败警告", "电池欠压警告", "电池过压警告",
        "输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", "燃油位传感器开路警告", "可编程传感器开路警告", "可编程传感器警告"}
    ''' <summary>
    ''' Bit n of status word 8 is index n. All 16 bits have a text.
    ''' </summary>
    Public Alarm1_TW() As String = {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", "充電失敗警告", "電池欠壓警告", "電池過壓警告",
        "輸入口警告", "速度信號丟失警告", "低冷卻液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "燃油位傳感器開路警告", "可編程傳感器開路警告", "可編程傳感器警告"}
    ''' <summary>
    ''' The English texts keep the same bit order. For example, bit 5 is the charge alternator
    ''' failure.
    ''' </summary>
    Public Alarm1_E() As String = {"High Temp Warning", "Low OP Warning", "Gen Over Current Warning", "Failed to Stop", "Low Fuel Level Warning", "Charge Alternator Failure", "Battery Under Voltage", "Battery Over Voltage",
        "Input Warning", "Loss of Speed Signal Warning", "Low Coolant Level Warning", "Temp Sensor Open Warning", "OP Sensor Open Warning", "Fuel Level Sensor Open Warning", "Flexible Sensor Open Warning", "Flexible Sensor Warning"}
    ''' <summary>
    ''' Bits 0 to 2 and 12 to 15 of word 9 are reserved and left empty, so the first text is at bit
    ''' 3. For example, a word value of &amp;H0008 gives the maintenance due warning.
    ''' </summary>
    Public Alarm2_C() As String = {"", "", "", "维护时间到警告", "发电过压警告", "发电欠压警告", "发电过频警告", "发电欠频警告", "充电器充电失败警告", "过功率警告", "ECU警告报警", "燃油泄漏警告", "", "", "", ""}
    ''' <summary>
    ''' These must keep the same empty slots as Alarm2_C, or the bits would shift.
    ''' </summary>
    Public Alarm2_TW() As String = {"", "", "", "維護時間到警告", "發電過壓警告", "發電欠壓警告", "發電過頻警告", "發電欠頻警告", "充電器充電失敗警告", "過功率警告", "ECU警告報警", "燃油洩漏警告", "", "", "", ""}
    ''' <summary>
    ''' The English texts have the same empty slots and bit positions.
    ''' </summary>
    Public Alarm2_E() As String = {"", "", "", "Maintenance Due Warning", "Gen Over Voltage Warning", "Gen Under Voltage Warning", "Gen Over Frequency Warning", "Gen Under Frequency Warning", "Charger Failure Warning", "Over Power Warning", "ECU Warning", "Fuel Leak Warning", "", "", "", ""}

    ''' <summary>Functions of the digital inputs, by the setting's value (block 2300).</summary>
    Public Input_20_C() As String = {"未使用", "用户自定义", "报警静音", "报警复位", "远程开机", "远程开机(带载)", "禁止开机", "禁止报警停机", "温度高报警停机", "油压低报警停机",
        "燃油位低警告", "冷却液位低停机", "辅助市电失败", "市电合闸辅助", "发电合闸辅助", "怠速控制", "面板锁定", "紧急停机"}
    ''' <summary>
    ''' There are 18 functions for setting values 0 to 17. Value 0 means the input is not used, and
    ''' 17 is the emergency stop.
    ''' </summary>
    Public Input_20_TW() As String = {"未使用", "用戶自定義", "報警靜音", "報警復位", "遠程開機", "遠程開機(帶載)", "禁止開機", "禁止報警停機", "溫度高報警停機", "油壓低報警停機",
        "燃油位低警告", "冷卻液位低停機", "輔助市電失敗", "市電合閘輔助", "發電合閘輔助", "怠速控制", "面板鎖定", "緊急停機"}
    ''' <summary>
    ''' The English texts keep the same values, 0 to 17.
    ''' </summary>
    Public Input_20_E() As String = {"Not Used", "User Defined", "Alarm Mute", "Reset Alarm", "Remote Start", "Remote Start (On Load)", "Inhibit Start", "Inhibit Alarm Stop", "High Temp Shutdown", "Low OP Shutdown",
        "Low Fuel Level Warning", "Low Coolant Level Shutdown", "Aux Mains Fail", "Mains Closed Auxiliary", "Gen Closed Auxiliary", "Idle Control", "Panel Lock", "Emergency Stop"}
    ''' <summary>
    ''' Arrays are reference types, so this name shares the Input_20_C array rather than copying it.
    ''' A change to an element through either name shows in both.
    ''' </summary>
    Public Input_10_C() As String = Input_20_C
    ''' <summary>
    ''' This name shares the Input_20_TW array in the same way.
    ''' </summary>
    Public Input_10_TW() As String = Input_20_TW
    ''' <summary>
    ''' This name shares the Input_20_E array in the same way.
    ''' </summary>
    Public Input_10_E() As String = Input_20_E

    ''' <summary>Functions of the relay outputs, by the setting's value (block 2400).</summary>
    Public Output_20_C() As String = {"未使用", "用户自定义", "音响报警", "公共报警", "停机报警", "警告报警", "得电停机控制", "怠速控制", "预热控制", "高速控制",
        "市电合闸输出", "发电合闸输出", "机组运行输出", "发电正常输出", "市电正常输出", "燃油泵控制", "加热器控制", "冷却风机控制", "起动继电器输出", "燃油继电器输出"}
    ''' <summary>
    ''' There are 20 functions for output setting values 0 to 19. Value 0 means the output is not
    ''' used.
    ''' </summary>
    Public Output_20_TW() As String = {"未使用", "用戶自定義", "音響報警", "公共報警", "停機報警", "警告報警", "得電停機控制", "怠速控制", "預熱控制", "高速控制",
        "市電合閘輸出", "發電合閘輸出", "機組運行輸出", "發電正常輸出", "市電正常輸出", "燃油泵控制", "加熱器控制", "冷卻風機控制", "起動繼電器輸出", "燃油繼電器輸出"}
    ''' <summary>
    ''' The English texts keep the same values, 0 to 19.
    ''' </summary>
    Public Output_20_E() As String = {"Not Used", "User Defined", "Audible Alarm", "Common Alarm", "Shutdown Alarm", "Warning Alarm", "ETS Control", "Idle Control", "Preheat Control", "High Speed Control",
        "Close Mains Output", "Close Gen Output", "Genset Running", "Gen OK", "Mains OK", "Fuel Pump Control", "Heater Control", "Cooler Control", "Crank Relay", "Fuel Relay"}
    ''' <summary>
    ''' This name shares the Output_20_C array rather than copying it, so the two lists can never
    ''' differ.
    ''' </summary>
    Public Output_10_C() As String = Output_20_C
    ''' <summary>
    ''' This name shares the Output_20_TW array in the same way.
    ''' </summary>
    Public Output_10_TW() As String = Output_20_TW
    ''' <summary>
    ''' This name shares the Output_20_E array in the same way.
    ''' </summary>
    Public Output_10_E() As String = Output_20_E

    ''' <summary>Generator state (monitor word 37); 0, 8, 9 and 14 are states without a delay.</summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    ''' <summary>
    ''' There are 15 states for word values 0 to 14. A value of 15 or more has no text.
    ''' </summary>
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    ''' <summary>
    ''' The English texts keep the same state numbers.
    ''' </summary>
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    ''' <summary>Remote start state (monitor word 39): the two delays it shows.</summary>
    Public RemoteStartStatus_C() As String = {"远程开机延时", "远程停机延时"}
    ''' <summary>
    ''' There are only two entries: index 0 is the start delay and index 1 the stop delay.
    ''' </summary>
    Public RemoteStartStatus_TW() As String = {"遠程開機延時", "遠程停機延時"}
    ''' <summary>
    ''' The English texts keep the same two positions.
    ''' </summary>
    Public RemoteStartStatus_E() As String = {"Remote Start Delay", "Remote Stop Delay"}

    ''' <summary>Transfer switch state (monitor word 41); 0 is the state without a delay.</summary>
    Public ATSStatus_C() As String = {"负载断开", "市电合闸", "发电合闸", "分闸延时", "开关转换延时", "市电合闸延时", "发电合闸延时", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
    ''' <summary>
    ''' There are 11 states for word values 0 to 10. Value 10 is the normal state.
    ''' </summary>
    Public ATSStatus_TW() As String = {"負載斷開", "市電合閘", "發電合閘", "分閘延時", "開關轉換延時", "市電合閘延時", "發電合閘延時", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
    ''' <summary>
    ''' The English texts keep the same state numbers.
    ''' </summary>
    Public ATSStatus_E() As String = {"Load Off", "Mains Breaker Closed", "Gens Breaker Closed", "Breaker Opening", "Transfer Rest", "Mains Closing", "Gens Closing", "Wait For Breaker Open", "Wait Gens Close", "Wait Mains Close", "Switch OK"}

    ''' <summary>Mains state (monitor word 43): the two delays it shows.</summary>
    Public MainStatus_C() As String = {"市电正常延时", "市电异常延时"}
    ''' <summary>
    ''' Index 0 is the normal delay and index 1 the abnormal delay.
    ''' </summary>
    Public MainStatus_TW() As String = {"市電正常延時", "市電異常延時"}
    ''' <summary>
    ''' The English texts keep the same two positions.
    ''' </summary>
    Public MainStatus_E() As String = {"Mains Normal Delay", "Mains Abnormal Delay"}

    ''' <summary>
    ''' Sensor curves. Temperature and pressure: 1 custom resistance, 9 custom 4-20mA, 10 custom
    ''' 0-5V; level: 1, 4 and 5 (the indexes Frm_Sensor_3020 tests).
    ''' </summary>
    Public TemperatureS_C() As String = {"未使用", "自定义电阻曲线", "VDO", "CURTIS", "VOLVO-EC", "DATCON", "SGX", "SGD", "SGH", "自定义4-20mA曲线", "自定义0-5V曲线"}
    ''' <summary>
    ''' There are 11 curves for temperature, with the custom curves at indexes 1, 9 and 10.
    ''' </summary>
    Public TemperatureS_TW() As String = {"未使用", "自定義電阻曲線", "VDO", "CURTIS", "VOLVO-EC", "DATCON", "SGX", "SGD", "SGH", "自定義4-20mA曲線", "自定義0-5V曲線"}
    ''' <summary>
    ''' The English texts keep the same indexes as TemperatureS_C.
    ''' </summary>
    Public TemperatureS_E() As String = {"Not Used", "Custom Res Curve", "VDO", "CURTIS", "VOLVO-EC", "DATCON", "SGX", "SGD", "SGH", "Custom 4-20mA Curve", "Custom 0-5V Curve"}
    ''' <summary>
    ''' The pressure list keeps the temperature list's positions. The same index test for 1, 9 and
    ''' 10 therefore finds the custom curves in both lists.
    ''' </summary>
    Public PressureS_C() As String = {"未使用", "自定义电阻曲线", "VDO 10Bar", "CURTIS", "VOLVO-EC", "DATCON 10Bar", "SGX", "SGD", "SGH", "自定义4-20mA曲线", "自定义0-5V曲线"}
    Public PressureS_TW() As String = {"未使用", "自定義電阻曲線", "VDO 10Bar", "CURTIS", "VOLVO-EC", "DATCON 10Bar", "SGX", "SGD", "SGH", "自定義4-20mA曲線", "自定義0-5V曲線"}
    ''' <summary>
    ''' The English texts keep the same positions as PressureS_C.
    ''' </summary>
    Public PressureS_E() As String = {"Not Used", "Custom Res Curve", "VDO 10Bar", "CURTIS", "VOLVO-EC", "DATCON 10Bar", "SGX", "SGD", "SGH", "Custom 4-20mA Curve", "Custom 0-5V Curve"}
    ''' <summary>
    ''' The level list has only six entries, because it lacks the fixed curves between them. Its
    ''' custom curves move to indexes 1, 4 and 5.
    ''' </summary>
    Public LevelS_C() As String = {"未使用", "自定义电阻曲线", "SGD", "SGH", "自定义4-20mA曲线", "自定义0-5V曲线"}
    Public LevelS_TW() As String = {"未使用", "自定義電阻曲線", "SGD", "SGH", "自定義4-20mA曲線", "自定義0-5V曲線"}
    ''' <summary>
    ''' The English texts keep the same six positions.
    ''' </summary>
    Public LevelS_E() As String = {"Not Used", "Custom Res Curve", "SGD", "SGH", "Custom 4-20mA Curve", "Custom 0-5V Curve"}

    ''' <summary>
    ''' Unlike most lists here, index 0 is an action (warn), and no action is the last index, 2.
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无动作"}
    ''' <summary>
    ''' The traditional texts keep the same three positions.
    ''' </summary>
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無動作"}
    ''' <summary>
    ''' The English texts keep the same three positions.
    ''' </summary>
    Public Sensor_Action_E() As String = {"Warn", "Shutdown", "No Action"}

    ''' <summary>Input type of the programmable sensor: 0 not used, 1 temperature, 2 oil pressure, 3 level.</summary>
    Public SensorInputType_C() As String = {"未使用", "温度传感器", "油压传感器", "液位传感器"}
    ''' <summary>
    ''' The traditional texts keep the four input types at the same indexes.
    ''' </summary>
    Public SensorInputType_TW() As String = {"未使用", "溫度傳感器", "油壓傳感器", "液位傳感器"}
    ''' <summary>
    ''' The English texts keep the same four indexes.
    ''' </summary>
    Public SensorInputType_E() As String = {"Not Used", "Temperature Sensor", "Pressure Sensor", "Level Sensor"}

    ''' <summary>Scheduled run: load, period, weekday and day of month.</summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    ''' <summary>
    ''' Index 0 runs without load and index 1 with load.
    ''' </summary>
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}
    ''' <summary>
    ''' There are four periods: index 0 is monthly, 1 weekly, 2 daily and 3 custom weekly.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天", "自定义每周"}
    Public Cycle_TW() As String = {"每月", "每周", "每天", "自定義每周"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily", "Custom Weekly"}
    ''' <summary>
    ''' Index 0 is Sunday, the same numbering as .NET's DayOfWeek.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    ''' <summary>
    ''' Range(1, 31) gives the numbers 1 to 31, so index 0 is day 1 and day d is index d - 1. All 31
    ''' days are listed whatever the month's length.
    ''' </summary>
    Public Day_C() As String = Enumerable.Range(1, 31).Select(Function(d) d & "号").ToArray
    ''' <summary>
    ''' These are the same 31 days with the traditional suffix.
    ''' </summary>
    Public Day_TW() As String = Enumerable.Range(1, 31).Select(Function(d) d & "號").ToArray
    ''' <summary>
    ''' The English days are the bare numbers, from "1" to "31".
    ''' </summary>
    Public Day_E() As String = Enumerable.Range(1, 31).Select(Function(d) CStr(d)).ToArray
End Module
