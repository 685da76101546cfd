''' <summary>
''' Texts of the HGM9510N-CHP / HGM9520N-CHP screens and messages in the three languages: _C
''' simplified Chinese, _TW traditional Chinese, _E English, matched by position. Info and
''' GetLanString pick one by Common.Language.
''' </summary>
Module ParaSet_9500N
    ''' <summary>
    ''' Each member's value is the index of its text in info_Text_C, info_Text_TW and info_Text_E.
    ''' </summary>
    Public Enum info_Text
        提示
        通讯失败
        开停机事件
        读取数据失败
        读取配置完成
        写入数据失败
        模块配置写入完成
        读历史记录成功
        读历史记录失败
        清除历史记录成功
        清除历史记录失败
        请输入密码
        密码错误
        读取历史记录
        清除历史记录
        确定
        取消
        事件类型
        事件
        日期
        时间
    End Enum
    Public info_Text_C() As String = {"提示", "通讯失败!", "开停机事件", "读取数据失败!", "读取配置完成!", "写入数据失败!", "模块配置写入完成!",
        "读历史记录成功!", "读历史记录失败!", "清除历史记录成功!", "清除历史记录失败!", "请输入密码:", "密码错误!", "读取历史记录", "清除历史记录", "确定", "取消", "事件类型", "事件", "日期", "时间"}
    Public info_Text_TW() As String = {"提示", "通訊失敗!", "開停機事件", "讀取數據失敗!", "讀取配置完成!", "寫入數據失敗!", "模塊配置寫入完成!",
        "讀歷史記錄成功!", "讀歷史記錄失敗!", "清除歷史記錄成功!", "清除歷史記錄失敗!", "請輸入密碼:", "密碼錯誤!", "讀取歷史記錄", "清除歷史記錄", "確定", "取消", "事件類型", "事件", "日期", "時間"}
    Public info_Text_E() As String = {"Info", "The communication failure!", "Start/Stop Event", "Reading data failed!", "Read configuration completed!", "Write data failed!", "Module configuration written!",
        "Event log read!", "Reading the event log failed!", "Event log cleared!", "Clearing the event log failed!", "Please input the password:", "Wrong password!", "Read Event Log", "Clear Event Log", "OK", "Cancel", "Event Type", "Event", "Date", "Time"}

    ''' <summary>
    ''' Start and stop causes of the event log (class 0), by the record's low byte; the HGM9000
    ''' family's list (part 017).
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "输入口市电异常开机", "市电异常开机", "调度不带载开机", "调度带载开机", "需求开机", "孤岛开机", "环网正常", "环网断开 ", "保留"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "輸入口市電異常開機", "市電異常開機", "調度不帶載開機", "調度帶載開機", "需求開機", "孤島開機", "環網正常", "環網斷開 ", "保留"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "RemoteStartOffLoad", "RemoteStart OnLoad", "AuxMainsFail Start", "Mains Fail Start", "Scheduled Off Load", "Scheduled On Load", "Demand Start", "Island Start", "Ring Normal", "Ring Disconnection ", "Reserved"}

    ''' <summary>
    ''' Event class of a record (its high byte): 2 Stop, 3 Trip and Shutdown, 4 Warning, 5 Block,
    ''' 6 Trip, 7 Indication; 0 and 1 are not alarms.
    ''' </summary>
    Public ActionStr_C() As String = {"开停机", "保留", "报警停机", "跳闸停机报警", "警告", "闭锁", "跳闸报警", "指示"}
    Public ActionStr_TW() As String = {"開停機", "保留", "報警停機", "跳閘停機報警", "警告", "閉鎖", "跳閘報警", "指示"}
    Public ActionStr_E() As String = {"Start/Stop", "Reserved", "Shutdown", "Trip and Stop", "Warning", "Block", "Trip", "Indication"}

    ''' <summary>
    ''' Alarm texts by the record's low byte. Common_9500N.GetAlarmStr puts the user's names over
    ''' 35-42 (programmable sensors 4 and 5), 80-89 (inputs), 92-111 (PLC), 113-128 (DIN16),
    ''' 134-163 (AIN24), 165-197 and 233-235 (AIN16, M02) and 209-232 (AIN8).
    ''' </summary>
    Public AlarmStr_C() As String = {
        "紧急停机报警", "超速报警", "欠速报警", "速度信号丢失", "发电过频", "发电欠频", "发电过压", "发电欠压", _
        "起动失败报警", "发电过流", "电流不平衡", "接地故障", "逆功率报警", "过功率报警", "失磁故障", "ECU通信失败", _
        "ECU报警", "温度高输入报警", "油压低输入报警", "MSC ID错误", "电压总线错误", "发电相序错误", "电压总线相序错误", "可编程传感器1开路", _
        "可编程传感器1高", "可编程传感器1低", "可编程传感器1错误", "可编程传感器2开路", "可编程传感器2高", "可编程传感器2低", "可编程传感器2错误", "可编程传感器3开路", _
        "可编程传感器3高", "可编程传感器3低", "可编程传感器3错误", "可编程传感器4开路", "可编程传感器4高", "可编程传感器4低", "可编程传感器4错误", "可编程传感器5开路", _
        "可编程传感器5高", "可编程传感器5低", "可编程传感器5错误", "停机失败", "充电失败", "电池过压", "电池欠压", "同步失败", _
        "GOV达到限制值", "AVR达到限制值", "发电容量不足", "电压不同步", "频率不同步", "相位不同步", "市电开关报警", "发电开关报警", _
        "市电合闸失败", "发电合闸失败", "市电分闸失败", "发电分闸失败", "市电过频", "市电欠频", "市电过压", "市电欠压", _
        "市电频率变化", "市电矢量漂移", "频率误差大警告", "MSC模块少", "维护1时间到", "维护2时间到", "维护3时间到", "水位低报警", _
        "爆震报警", "燃气泄漏报警", "发电逆相序", "发电缺相", "MSC1通信失败", "MSC2通信失败", "保留", "保留", _
        "开关量输入口1", "开关量输入口2", "开关量输入口3", "开关量输入口4", "开关量输入口5", "开关量输入口6", "开关量输入口7", "开关量输入口8", _
        "开关量输入口9", "开关量输入口10", "开关量输入口11", "开关量输入口12", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", _
        "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", _
        "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", _
        "DIN16通信失败", "DIN16输入1", "DIN16输入2", "DIN16输入3", "DIN16输入4", "DIN16输入5", "DIN16输入6", "DIN16输入7", _
        "DIN16输入8", "DIN16输入9", "DIN16输入10", "DIN16输入11", "DIN16输入12", "DIN16输入13", "DIN16输入14", "DIN16输入15", _
        "DIN16输入16", "DOUT16通信失败", "AIN24 1通信失败", "AIN24 1缸温高", "AIN24 1排温高", "AIN24 1缸温差大", "AIN24 1传感器15开路", "AIN24 1传感器15高", _
        "AIN24 1传感器15低", "AIN24 1传感器16开路", "AIN24 1传感器16高", "AIN24 1传感器16低", "AIN24 1传感器17开路", "AIN24 1传感器17高", "AIN24 1传感器17低", "AIN24 1传感器18开路", _
        "AIN24 1传感器18高", "AIN24 1传感器18低", "AIN24 1传感器19开路", "AIN24 1传感器19高", "AIN24 1传感器19低", "AIN24 1传感器20开路", "AIN24 1传感器20高", "AIN24 1传感器20低", _
        "AIN24 1传感器21开路", "AIN24 1传感器21高", "AIN24 1传感器21低", "AIN24 1传感器22开路", "AIN24 1传感器22高", "AIN24 1传感器22低", "AIN24 1传感器23开路", "AIN24 1传感器23高", _
        "AIN24 1传感器23低", "AIN24 1传感器24开路", "AIN24 1传感器24高", "AIN24 1传感器24低", "AIN16通信失败", "AIN16传感器1开路", "AIN16传感器1高", "AIN16传感器1低", _
        "AIN16传感器2开路", "AIN16传感器2高", "AIN16传感器2低", "AIN16传感器3开路", "AIN16传感器3高", "AIN16传感器3低", "AIN16传感器4开路", "AIN16传感器4高", _
        "AIN16传感器4低", "AIN16传感器5开路", "AIN16传感器5高", "AIN16传感器5低", "AIN16传感器6开路", "AIN16传感器6高", "AIN16传感器6低", "AIN16传感器7开路", _
        "AIN16传感器7高", "AIN16传感器7低", "AIN16传感器8开路", "AIN16传感器8高", "AIN16传感器8低", "AIN16传感器9开路", "AIN16传感器9高", "AIN16传感器9低", _
        "AIN16传感器10开路", "AIN16传感器10高", "AIN16传感器10低", "AIN16传感器11开路", "AIN16传感器11高", "AIN16传感器11低", "功率因数低", "波形失真度高", _
        "发电电压不平衡", "MSC市电解列", "接地开关合闸失败", "接地开关分闸失败", "静态并联失败", "主控控制器失败", "保留", "保留", _
        "AIN8通信失败", "AIN8传感器1开路", "AIN8传感器1高", "AIN8传感器1低", "AIN8传感器2开路", "AIN8传感器2高", "AIN8传感器2低", "AIN8传感器3开路", _
        "AIN8传感器3高", "AIN8传感器3低", "AIN8传感器4开路", "AIN8传感器4高", "AIN8传感器4低", "AIN8传感器5开路", "AIN8传感器5高", "AIN8传感器5低", _
        "AIN8传感器6开路", "AIN8传感器6高", "AIN8传感器6低", "AIN8传感器7开路", "AIN8传感器7高", "AIN8传感器7低", "AIN8传感器8开路", "AIN8传感器8高", _
        "AIN8传感器8低", "AIN16传感器12开路", "AIN16传感器12高", "AIN16传感器12低"}

    Public AlarmStr_TW() As String = {
        "緊急停機報警", "超速報警", "欠速報警", "速度信號丟失", "發電過頻", "發電欠頻", "發電過壓", "發電欠壓", _
        "起動失敗報警", "發電過流", "電流不平衡", "接地故障", "逆功率報警", "過功率報警", "失磁故障", "ECU通信失敗", _
        "ECU報警", "溫度高輸入報警", "油壓低輸入報警", "MSC ID錯誤", "電壓總線錯誤", "發電相序錯誤", "電壓總線相序錯誤", "可編程傳感器1開路", _
        "可編程傳感器1高", "可編程傳感器1低", "可編程傳感器1錯誤", "可編程傳感器2開路", "可編程傳感器2高", "可編程傳感器2低", "可編程傳感器2錯誤", "可編程傳感器3開路", _
        "可編程傳感器3高", "可編程傳感器3低", "可編程傳感器3錯誤", "可編程傳感器4開路", "可編程傳感器4高", "可編程傳感器4低", "可編程傳感器4錯誤", "可編程傳感器5開路", _
        "可編程傳感器5高", "可編程傳感器5低", "可編程傳感器5錯誤", "停機失敗", "充電失敗", "電池過壓", "電池欠壓", "同步失敗", _
        "GOV達到限制值", "AVR達到限制值", "發電容量不足", "電壓不同步", "頻率不同步", "相位不同步", "市電開關報警", "發電開關報警", _
        "市電合閘失敗", "發電合閘失敗", "市電分閘失敗", "發電分閘失敗", "市電過頻", "市電欠頻", "市電過壓", "市電欠壓", _
        "市電頻率變化", "市電矢量漂移", "頻率誤差大警告", "MSC模塊少", "維護1時間到", "維護2時間到", "維護3時間到", "水位低報警", _
        "爆震報警", "燃氣洩漏報警", "發電逆相序", "發電缺相", "MSC1通信失敗", "MSC2通信失敗", "保留", "保留", _
        "開關量輸入口1", "開關量輸入口2", "開關量輸入口3", "開關量輸入口4", "開關量輸入口5", "開關量輸入口6", "開關量輸入口7", "開關量輸入口8", _
        "開關量輸入口9", "開關量輸入口10", "開關量輸入口11", "開關量輸入口12", "PLC功能1", "PLC功能2", "PLC功能3", "PLC功能4", _
        "PLC功能5", "PLC功能6", "PLC功能7", "PLC功能8", "PLC功能9", "PLC功能10", "PLC功能11", "PLC功能12", _
        "PLC功能13", "PLC功能14", "PLC功能15", "PLC功能16", "PLC功能17", "PLC功能18", "PLC功能19", "PLC功能20", _
        "DIN16通信失敗", "DIN16輸入1", "DIN16輸入2", "DIN16輸入3", "DIN16輸入4", "DIN16輸入5", "DIN16輸入6", "DIN16輸入7", _
        "DIN16輸入8", "DIN16輸入9", "DIN16輸入10", "DIN16輸入11", "DIN16輸入12", "DIN16輸入13", "DIN16輸入14", "DIN16輸入15", _
        "DIN16輸入16", "DOUT16通信失敗", "AIN24 1通信失敗", "AIN24 1缸溫高", "AIN24 1排溫高", "AIN24 1缸溫差大", "AIN24 1傳感器15開路", "AIN24 1傳感器15高", _
        "AIN24 1傳感器15低", "AIN24 1傳感器16開路", "AIN24 1傳感器16高", "AIN24 1傳感器16低", "AIN24 1傳感器17開路", "AIN24 1傳感器17高", "AIN24 1傳感器17低", "AIN24 1傳感器18開路", _
        "AIN24 1傳感器18高", "AIN24 1傳感器18低", "AIN24 1傳感器19開路", "AIN24 1傳感器19高", "AIN24 1傳感器19低", "AIN24 1傳感器20開路", "AIN24 1傳感器20高", "AIN24 1傳感器20低", _
        "AIN24 1傳感器21開路", "AIN24 1傳感器21高", "AIN24 1傳感器21低", "AIN24 1傳感器22開路", "AIN24 1傳感器22高", "AIN24 1傳感器22低", "AIN24 1傳感器23開路", "AIN24 1傳感器23高", _
        "AIN24 1傳感器23低", "AIN24 1傳感器24開路", "AIN24 1傳感器24高", "AIN24 1傳感器24低", "AIN16通信失敗", "AIN16傳感器1開路", "AIN16傳感器1高", "AIN16傳感器1低", _
        "AIN16傳感器2開路", "AIN16傳感器2高", "AIN16傳感器2低", "AIN16傳感器3開路", "AIN16傳感器3高", "AIN16傳感器3低", "AIN16傳感器4開路", "AIN16傳感器4高", _
        "AIN16傳感器4低", "AIN16傳感器5開路", "AIN16傳感器5高", "AIN16傳感器5低", "AIN16傳感器6開路", "AIN16傳感器6高", "AIN16傳感器6低", "AIN16傳感器7開路", _
        "AIN16傳感器7高", "AIN16傳感器7低", "AIN16傳感器8開路", "AIN16傳感器8高", "AIN16傳感器8低", "AIN16傳感器9開路", "AIN16傳感器9高", "AIN16傳感器9低", _
        "AIN16傳感器10開路", "AIN16傳感器10高", "AIN16傳感器10低", "AIN16傳感器11開路", "AIN16傳感器11高", "AIN16傳感器11低", "功率因數低", "波形失真度高", _
        "發電電壓不平衡", "MSC市電解列", "接地開關合閘失敗", "接地開關分閘失敗", "靜態並聯失敗", "主控控制器失敗", "保留", "保留", _
        "AIN8通信失敗", "AIN8傳感器1開路", "AIN8傳感器1高", "AIN8傳感器1低", "AIN8傳感器2開路", "AIN8傳感器2高", "AIN8傳感器2低", "AIN8傳感器3開路", _
        "AIN8傳感器3高", "AIN8傳感器3低", "AIN8傳感器4開路", "AIN8傳感器4高", "AIN8傳感器4低", "AIN8傳感器5開路", "AIN8傳感器5高", "AIN8傳感器5低", _
        "AIN8傳感器6開路", "AIN8傳感器6高", "AIN8傳感器6低", "AIN8傳感器7開路", "AIN8傳感器7高", "AIN8傳感器7低", "AIN8傳感器8開路", "AIN8傳感器8高", _
        "AIN8傳感器8低", "AIN16傳感器12開路", "AIN16傳感器12高", "AIN16傳感器12低"}

    Public AlarmStr_E() As String = {
        "Emergency Stop", "Over Speed", "Under Speed", "Loss of Speed Signal", "Gen Over Frequency", "Gen Under Frequency", "Gen Over Voltage", "Gen Under Voltage", _
        "Fail to Start", "Over Current", "Negative Seq Current", "Earth Fault", "Reverse Power", "Over Power", "Loss of Excition", "ECU Com Fail Alarm", _
        "ECU Alarm", "Aux High Temp Alarm", "Aux Low OP Alarm", "MSC ID Error", "Volt Bus Error", "Gen Phase Seq Wrong", "Bus Phase Seq Wrong", "Flex. Sensor 1 Open", _
        "Flex. Sensor 1 High", "Flex. Sensor 1 Low", "Flex. Sensor 1 Wrong", "Flex. Sensor 2 Open", "Flex. Sensor 2 High", "Flex. Sensor 2 Low", "Flex. Sensor 2 Wrong", "Flex. Sensor 3 Open", _
        "Flex. Sensor 3 High", "Flex. Sensor 3 Low", "Flex. Sensor 3 Wrong", "Flex. Sensor 4 Open", "Flex. Sensor 4 High", "Flex. Sensor 4 Low", "Flex. Sensor 4 Wrong", "Flex. Sensor 5 Open", _
        "Flex. Sensor 5 High", "Flex. Sensor 5 Low", "Flex. Sensor 5 Wrong", "Fail to Stop", "Charge Alt Fail", "Battery Over Voltage", "Battery Under Voltage", "Fail to Sync", _
        "GOV Reach Limit", "AVR Reach Limit", "Gen Insuffice Capacity", "Volt ASynchrony", "Freq ASynchrony", "Phase ASynchrony", "Mains Breaker Alarm", "Gen Breaker Alarm", _
        "Mains Close Failure", "Gen Close Failure", "Mains Open Failure", "Gen Open Failure", "Mains Over Freq", "Mains Under Freq", "Mains Over Voltage", "Mains Under Voltage", _
        "Mains ROCOF", "Mains Vector Shift", "Freq Error Too High", "MSC Too Few Sets", "Maintenance Due", "Maintenance 2 Due", "Maintenance 3 Due", "Low Coolant Level", _
        "Detonation Alarm", "Gas Leak Alarm", "Gen Reverse Phase", "Gen Loss Of Phase", "MSC1 Com Fail", "MSC2 Com Fail", "Reserved", "Reserved", _
        "Digital Input 1", "Digital Input 2", "Digital Input 3", "Digital Input 4", "Digital Input 5", "Digital Input 6", "Digital Input 7", "Digital Input 8", _
        "Digital Input 9", "Digital Input 10", "Digital Input 11", "Digital Input 12", "PLC Function 1", "PLC Function 2", "PLC Function 3", "PLC Function 4", _
        "PLC Function 5", "PLC Function 6", "PLC Function 7", "PLC Function 8", "PLC Function 9", "PLC Function 10", "PLC Function 11", "PLC Function 12", _
        "PLC Function 13", "PLC Function 14", "PLC Function 15", "PLC Function 16", "PLC Function 17", "PLC Function 18", "PLC Function 19", "PLC Function 20", _
        "DIN16 Com Fail", "DIN16 Input 1", "DIN16 Input 2", "DIN16 Input 3", "DIN16 Input 4", "DIN16 Input 5", "DIN16 Input 6", "DIN16 Input 7", _
        "DIN16 Input 8", "DIN16 Input 9", "DIN16 Input 10", "DIN16 Input 11", "DIN16 Input 12", "DIN16 Input 13", "DIN16 Input 14", "DIN16 Input 15", _
        "DIN16 Input 16", "DOUT16 Com Fail", "AIN24 1 Com Fail", "AIN24 1 Cyl Temp. High", "AIN24 1 ExhaustTempHigh", "AIN24 1 Cyl Temp. Diff", "AIN24 1 Sensor 15 Open", "AIN24 1 Sensor 15 High", _
        "AIN24 1 Sensor 15 Low", "AIN24 1 Sensor 16 Open", "AIN24 1 Sensor 16 High", "AIN24 1 Sensor 16 Low", "AIN24 1 Sensor 17 Open", "AIN24 1 Sensor 17 High", "AIN24 1 Sensor 17 Low", "AIN24 1 Sensor 18 Open", _
        "AIN24 1 Sensor 18 High", "AIN24 1 Sensor 18 Low", "AIN24 1 Sensor 19 Open", "AIN24 1 Sensor 19 High", "AIN24 1 Sensor 19 Low", "AIN24 1 Sensor 20 Open", "AIN24 1 Sensor 20 High", "AIN24 1 Sensor 20 Low", _
        "AIN24 1 Sensor 21 Open", "AIN24 1 Sensor 21 High", "AIN24 1 Sensor 21 Low", "AIN24 1 Sensor 22 Open", "AIN24 1 Sensor 22 High", "AIN24 1 Sensor 22 Low", "AIN24 1 Sensor 23 Open", "AIN24 1 Sensor 23 High", _
        "AIN24 1 Sensor 23 Low", "AIN24 1 Sensor 24 Open", "AIN24 1 Sensor 24 High", "AIN24 1 Sensor 24 Low", "AIN16 Com Fail", "AIN16 Sensor 1 Open", "AIN16 Sensor 1 High", "AIN16 Sensor 1 Low", _
        "AIN16 Sensor 2 Open", "AIN16 Sensor 2 High", "AIN16 Sensor 2 Low", "AIN16 Sensor 3 Open", "AIN16 Sensor 3 High", "AIN16 Sensor 3 Low", "AIN16 Sensor 4 Open", "AIN16 Sensor 4 High", _
        "AIN16 Sensor 4 Low", "AIN16 Sensor 5 Open", "AIN16 Sensor 5 High", "AIN16 Sensor 5 Low", "AIN16 Sensor 6 Open", "AIN16 Sensor 6 High", "AIN16 Sensor 6 Low", "AIN16 Sensor 7 Open", _
        "AIN16 Sensor 7 High", "AIN16 Sensor 7 Low", "AIN16 Sensor 8 Open", "AIN16 Sensor 8 High", "AIN16 Sensor 8 Low", "AIN16 Sensor 9 Open", "AIN16 Sensor 9 High", "AIN16 Sensor 9 Low", _
        "AIN16 Sensor 10 Open", "AIN16 Sensor 10 High", "AIN16 Sensor 10 Low", "AIN16 Sensor 11 Open", "AIN16 Sensor 11 High", "AIN16 Sensor 11 Low", "PF Low", "THD High", _
        "Gen Volt Unbalance", "MSC Mains Decoupling", "Ground Relay Close Failure", "Ground Relay Open Failure", "Static Parallel Failure", "Main Controller Failure", "Reserved", "Reserved", _
        "AIN8 Com Fail", "AIN8 Sensor 1 Open", "AIN8 Sensor 1 High", "AIN8 Sensor 1 Low", "AIN8 Sensor 2 Open", "AIN8 Sensor 2 High", "AIN8 Sensor 2 Low", "AIN8 Sensor 3 Open", _
        "AIN8 Sensor 3 High", "AIN8 Sensor 3 Low", "AIN8 Sensor 4 Open", "AIN8 Sensor 4 High", "AIN8 Sensor 4 Low", "AIN8 Sensor 5 Open", "AIN8 Sensor 5 High", "AIN8 Sensor 5 Low", _
        "AIN8 Sensor 6 Open", "AIN8 Sensor 6 High", "AIN8 Sensor 6 Low", "AIN8 Sensor 7 Open", "AIN8 Sensor 7 High", "AIN8 Sensor 7 Low", "AIN8 Sensor 8 Open", "AIN8 Sensor 8 High", _
        "AIN8 Sensor 8 Low", "AIN16 Sensor 12 Open", "AIN16 Sensor 12 High", "AIN16 Sensor 12 Low"}

    ''' <summary>
    ''' The 24 values each extended event record carries (ReadMoreEventlog_Small).
    ''' </summary>
    Public Display_Item_C() As String = {"市电UA", "市电UB", "市电UC", "市电UAB", "市电UBC", "市电UCA", "市电频率", "发电UA", "发电UB", "发电UC", "发电UAB", "发电UBC", "发电UCA", "发电频率", _
    "A相电流", "B相电流", "C相电流", "水温", "油压", "燃油位", "转速", "电池电压", "有功功率", "无功功率"}
    Public Display_Item_TW() As String = {"市電UA", "市電UB", "市電UC", "市電UAB", "市電UBC", "市電UCA", "市電頻率", "發電UA", "發電UB", "發電UC", "發電UAB", "發電UBC", "發電UCA", "發電頻率", _
    "A相電流", "B相電流", "C相電流", "水溫", "油壓", "燃油位", "轉速", "電池電壓", "有功功率", "無功功率"}
    Public Display_Item_E() As String = {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency", "Gen UA", "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency", _
    "Current A", "Current B", "Current C", "Temperature", "Pressure", "Fuel Level", "Engine Speed", "Battery Voltage", "Active Power", "Reactive Power"}
End Module
