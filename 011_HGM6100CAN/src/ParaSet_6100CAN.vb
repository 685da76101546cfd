''' <summary>
''' Texts of the 6100CAN screens and messages in the three languages: _C simplified Chinese, _TW
''' traditional Chinese, _E English. Info and GetLanString pick one by Common.Language.
''' </summary>
Module ParaSet_6100CAN
    ''' <summary>
    ''' Each member's value is the index of its text in info_Text_C, info_Text_TW and info_Text_E.
    ''' </summary>
    Public Enum info_Text
        提示
        通讯失败
        读取数据失败
        写入数据失败
        读取配置完成
        模块配置写入完成
        读数据成功
        写数据成功
        被其它机器锁定中_是否解锁
        请先读一次配置
        请选择正确的控制器型号
        开停机事件
        停机报警事件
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
    ''' <summary>
    ''' Positions must match the info_Text enum exactly; there are 27 entries for 27 members. For
    ''' example, info_Text.读取配置完成 has value 4, which selects "读取配置完成!". Adding a text means
    ''' inserting it at the same position in the enum and in all three arrays, or every later member
    ''' shows the wrong message.
    ''' </summary>
    Public info_Text_C() As String = {"提示", "通讯失败!", "读取数据失败!", "写入数据失败!", "读取配置完成!", "模块配置写入完成!", "读数据成功!", "写数据成功!",
        "被其它机器锁定中，是否解锁?", "请先读一次配置!", "请选择正确的控制器型号!", "开停机事件", "停机报警事件", "读历史记录成功!", "读历史记录失败!",
        "清除历史记录成功!", "清除历史记录失败!", "请输入密码:", "密码错误!", "读取历史记录", "清除历史记录", "确定", "取消", "事件类型", "事件", "日期", "时间"}
    ''' <summary>
    ''' This array has the same 27 positions and the same order as info_Text_C, so one enum value
    ''' indexes all three arrays.
    ''' </summary>
    Public info_Text_TW() As String = {"提示", "通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "讀取配置完成!", "模塊配置寫入完成!", "讀數據成功!", "寫數據成功!",
        "被其它機器鎖定中，是否解鎖?", "請先讀一次配置!", "請選擇正確的控制器型號!", "開停機事件", "停機報警事件", "讀歷史記錄成功!", "讀歷史記錄失敗!",
        "清除歷史記錄成功!", "清除歷史記錄失敗!", "請輸入密碼:", "密碼錯誤!", "讀取歷史記錄", "清除歷史記錄", "確定", "取消", "事件類型", "事件", "日期", "時間"}
    ''' <summary>
    ''' The English texts, in the same order. For example, value 8 gives "Locked by another
    ''' computer. Unlock it?". Message texts end in "!" or "?", while button and column captions
    ''' such as "OK" and "Event Type" have no punctuation.
    ''' </summary>
    Public info_Text_E() As String = {"Info", "The communication failure!", "Reading data failed!", "Write data failed!", "Read configuration completed!", "Module configuration written!", "Data read!", "Data written!",
        "Locked by another computer. Unlock it?", "Please read the configuration first!", "Please choose the right controller model!", "Start/Stop Event", "Shutdown Event", "Event log read!", "Reading the event log failed!",
        "Event log cleared!", "Clearing the event log failed!", "Please input the password:", "Wrong password!", "Read Event Log", "Clear Event Log", "OK", "Cancel", "Event Type", "Event", "Date", "Time"}

    ''' <summary>
    ''' The status coils as Mod_Enum_6100CAN names them, one array of 8 texts a group (JianKong1 to
    ''' JianKong16), indexed by bit: JianKong_C(g)(b) is coil 8g + b.
    ''' </summary>
    Public JianKong_C()() As String = {
        New String() {"公共报警", "公共警告报警", "公共停机报警", "远程模式", "", "", "市电带负载", "发电带负载"},
        New String() {"紧急停机", "超速报警停机", "欠速报警停机", "速度信号丢失停机", "过频报警停机", "欠频报警停机", "过压报警停机", "欠压报警停机"},
        New String() {"发电过流停机", "起动失败", "水温高报警停机", "油压低报警停机", "频率丢失报警", "外部报警停机", "燃油位低停机报警", "冷却液低停机报警"},
        New String() {"水温高警告报警", "油压低警告报警", "发电过流警告报警", "停机失败警告报警", "油位低警告", "充电失败警告", "电池电压过低警告报警", "电池电压过高警告报警"},
        New String() {"外部警告", "速度信号丢失警告", "冷却液低警告", "温度传感器开路警告", "油压传感器开路警告", "维护时间到警告", "充电器充电失败警告", "过功率警告"},
        New String() {"系统在测试模式", "系统在自动模式", "系统在手动模式", "系统在停机模式", "温度传感器开路停机", "油压传感器开路停机", "维护时间到停机报警", "过功率停机报警"},
        New String() {"紧急停机输入", "可编程输入口1", "可编程输入口2", "可编程输入口3", "可编程输入口4", "可编程输入口5", "", ""},
        New String() {"起动继电器输出", "燃油继电器输出", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "燃油1输出控制", "漏液警告"},
        New String() {"市电故障", "市电正常", "市电过压", "市电欠压", "市电缺相", "", "", ""},
        New String() {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "定时不开机时间内", "ECU警告"},
        New String() {"ECU停机报警", "ECU通信失败报警", "温度高停机报警", "油压低停机报警", "漏液停机", "进气口温度高停机", "", ""},
        New String() {"再生中", "即将激活严重限制", "DPF过载需要服务再生", "DPF满载请进行驻车再生", "DPF正在再生请不要停机", "DPF再生被禁止", "DPF需要再生请不要停机", "发动机警告故障"},
        New String() {"行车再生警告", "需进行驻车再生警告", "需服务站进行再生", "需进行驻车再生", "后处理排温高", "再生中请勿合闸带载", "请在水温大于50度下再生", "需进行主动再生"},
        New String() {"HEST指示", "DPF禁止指示", "NCD报警", "NCD即将限制", "NCD初级限制", "NCD严重限制", "需服务再生", "正在驻车再生"},
        New String() {"MIL", "SVS", "巡航指示", "油中含水", "排气制动", "尿素液位低", "驾驶员报警", "DPF"},
        New String() {"发动机停机故障", "请再生", "再生中", "DPF压差高警告", "进气口温度高警告", "", "", ""}}
    ''' <summary>
    ''' There are 16 rows of exactly 8 texts each. A coil number n is split into row n \ 8 and bit n
    ''' Mod 8. For example, coil 10 is row 1, bit 2, giving "欠速報警停機". Empty strings mark bits that
    ''' have no text, and looking one up yields "".
    ''' </summary>
    Public JianKong_TW()() As String = {
        New String() {"公共報警", "公共警告報警", "公共停機報警", "遠程模式", "", "", "市電帶負載", "發電帶負載"},
        New String() {"緊急停機", "超速報警停機", "欠速報警停機", "速度信號丟失停機", "過頻報警停機", "欠頻報警停機", "過壓報警停機", "欠壓報警停機"},
        New String() {"發電過流停機", "起動失敗", "水溫高報警停機", "油壓低報警停機", "頻率丟失報警", "外部報警停機", "燃油位低停機報警", "冷卻液低停機報警"},
        New String() {"水溫高警告報警", "油壓低警告報警", "發電過流警告報警", "停機失敗警告報警", "油位低警告", "充電失敗警告", "電池電壓過低警告報警", "電池電壓過高警告報警"},
        New String() {"外部警告", "速度信號丟失警告", "冷卻液低警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "維護時間到警告", "充電器充電失敗警告", "過功率警告"},
        New String() {"系統在測試模式", "系統在自動模式", "系統在手動模式", "系統在停機模式", "溫度傳感器開路停機", "油壓傳感器開路停機", "維護時間到停機報警", "過功率停機報警"},
        New String() {"緊急停機輸入", "可編程輸入口1", "可編程輸入口2", "可編程輸入口3", "可編程輸入口4", "可編程輸入口5", "", ""},
        New String() {"起動繼電器輸出", "燃油繼電器輸出", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "燃油1輸出控制", "漏液警告"},
        New String() {"市電故障", "市電正常", "市電過壓", "市電欠壓", "市電缺相", "", "", ""},
        New String() {"發電正常", "發電過壓", "發電欠壓", "發電過頻", "發電欠頻", "發電過流警告", "定時不開機時間內", "ECU警告"},
        New String() {"ECU停機報警", "ECU通信失敗報警", "溫度高停機報警", "油壓低停機報警", "漏液停機", "進氣口溫度高停機", "", ""},
        New String() {"再生中", "即將激活嚴重限制", "DPF過載需要服務再生", "DPF滿載請進行駐車再生", "DPF正在再生請不要停機", "DPF再生被禁止", "DPF需要再生請不要停機", "發動機警告故障"},
        New String() {"行車再生警告", "需進行駐車再生警告", "需服務站進行再生", "需進行駐車再生", "後處理排溫高", "再生中請勿合閘帶載", "請在水溫大於50度下再生", "需進行主動再生"},
        New String() {"HEST指示", "DPF禁止指示", "NCD報警", "NCD即將限制", "NCD初級限制", "NCD嚴重限制", "需服務再生", "正在駐車再生"},
        New String() {"MIL", "SVS", "巡航指示", "油中含水", "排氣制動", "尿素液位低", "駕駛員報警", "DPF"},
        New String() {"發動機停機故障", "請再生", "再生中", "DPF壓差高警告", "進氣口溫度高警告", "", "", ""}}
    ''' <summary>
    ''' The English texts use the same row and bit layout. Coil 10 gives "Under Speed", and coil 2
    ''' (row 0, bit 2) gives "Common Shutdown", which is the bit the polling loop tests for a
    ''' shutdown alarm.
    ''' </summary>
    Public JianKong_E()() As String = {
        New String() {"Common Alarm", "Common Warning", "Common Shutdown", "Remote Mode", "", "", "Mains On Load", "Gen On Load"},
        New String() {"Emergency Stop", "Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage"},
        New String() {"Over Current", "Failed To Start", "High Temp", "Low Oil Pressure", "Loss Of Frequency", "External Shutdown", "Low Fuel Level", "Low Coolant Level"},
        New String() {"High Temp Warning", "Low OP Warning", "Over Current Warning", "Failed To Stop", "Low Fuel Level Warning", "Charge Alt Failure", "Battery Under Voltage", "Battery Over Voltage"},
        New String() {"External Warning", "Loss Of Speed Warning", "Low Coolant Level Warning", "Temp Sensor Open", "OP Sensor Open", "Maintenance Due", "Charger Failure", "Over Power Warning"},
        New String() {"Test Mode", "Auto Mode", "Manual Mode", "Stop Mode", "Temp Sensor Open Shutdown", "OP Sensor Open Shutdown", "Maintenance Due Shutdown", "Over Power Shutdown"},
        New String() {"Emergency Stop Input", "Input 1", "Input 2", "Input 3", "Input 4", "Input 5", "", ""},
        New String() {"Start Relay", "Fuel Relay", "Output 1", "Output 2", "Output 3", "Output 4", "Fuel 1 Output", "Leakage Warning"},
        New String() {"Mains Failure", "Mains Normal", "Mains Over Voltage", "Mains Under Voltage", "Mains Loss Of Phase", "", "", ""},
        New String() {"Gen Normal", "Gen Over Voltage", "Gen Under Voltage", "Gen Over Frequency", "Gen Under Frequency", "Gen Over Current Warning", "In Scheduled Not Run", "ECU Warning"},
        New String() {"ECU Shutdown", "ECU Com Fail", "High Temp Shutdown", "Low OP Shutdown", "Leakage Shutdown", "High Inlet Temp Shutdown", "", ""},
        New String() {"Regenerating", "Severe Inducement Soon", "DPF Overload, Service Regen", "DPF Full, Park Regen", "DPF Regenerating, Do Not Stop", "DPF Regen Inhibited", "DPF Needs Regen, Do Not Stop", "Engine Warning"},
        New String() {"Driving Regen Warning", "Park Regen Warning", "Service Regen Needed", "Park Regen Needed", "High Exhaust Temp", "Regenerating, Do Not Load", "Regen Above 50 Degrees Coolant", "Active Regen Needed"},
        New String() {"HEST", "DPF Inhibited", "NCD Alarm", "NCD Inducement Soon", "NCD Low Inducement", "NCD Severe Inducement", "Service Regen", "Park Regen Running"},
        New String() {"MIL", "SVS", "Cruise", "Water In Fuel", "Exhaust Brake", "Low Urea Level", "Driver Warning", "DPF"},
        New String() {"Engine Shutdown Fault", "Please Regenerate", "Regenerating", "High DPF Diff Pressure", "High Inlet Temp Warning", "", "", ""}}

    ''' <summary>
    ''' The generator set's state (Monitor.发电机状态), by its code 0 to 14.
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    ''' <summary>
    ''' There are 15 states, indexed directly by the state code 0 to 14. A code of 15 or more has no
    ''' entry in these arrays.
    ''' </summary>
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    ''' <summary>
    ''' For example, code 9 gives "Gens Normal Running" and code 14 gives "Failed to Stop".
    ''' </summary>
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    ''' <summary>
    ''' Start and stop causes of the event log, by the record's 0-based code.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "模拟市电异常开机", "市电异常开机", "定时开机", "定时停机"}
    ''' <summary>
    ''' There are nine causes, for codes 0 to 8. For example, code 6 gives "市電異常開機" here and "Mains
    ''' Fail Start" in the English array.
    ''' </summary>
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "模擬市電異常開機", "市電異常開機", "定時開機", "定時停機"}
    ''' <summary>
    ''' The English texts follow the same order as the two Chinese arrays, so one code selects the
    ''' matching text in each language.
    ''' </summary>
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start Off Load", "Remote Start On Load", "Aux Mains Abnormal", "Mains Fail Start", "Scheduled Start", "Scheduled Stop"}

    ''' <summary>
    ''' Shutdown alarms of the event log, in the order of the shutdown coils (JianKong2, JianKong3,
    ''' JianKong6 bits 4 to 7, JianKong11): index 0 is code 1.
    ''' </summary>
    Public EventShutDown_C() As String = ShutDowns(JianKong_C)
    ''' <summary>
    ''' Module fields are initialized in declaration order, so the JianKong arrays above are already
    ''' filled when ShutDowns runs. Moving these lines above them would pass Nothing to ShutDowns.
    ''' </summary>
    Public EventShutDown_TW() As String = ShutDowns(JianKong_TW)
    ''' <summary>
    ''' The English shutdown texts are built from JianKong_E the same way, so their order and codes
    ''' match the Chinese arrays.
    ''' </summary>
    Public EventShutDown_E() As String = ShutDowns(JianKong_E)

    ''' <summary>
    ''' The result has 8 + 8 + 4 + 6 = 26 texts, for codes 1 to 26. Row 1 fills indexes 0 to 7 and
    ''' row 2 fills indexes 8 to 15. Row 5 from bit 4 fills indexes 16 to 19, and row 10 bits 0 to 5
    ''' fill indexes 20 to 25. For example, code 17 is index 16, "Temp Sensor Open Shutdown", and
    ''' code 26 is index 25, "High Inlet Temp Shutdown".
    ''' </summary>
    Private Function ShutDowns(ByVal Texts()() As String) As String()
        ' Skip(4) drops the four mode texts of row 5, and Take(6) drops the two empty strings at
        ' the end of row 10. ToArray copies the texts into a new array, so a later change to a
        ' JianKong array is not reflected here.
        Return Texts(1).Concat(Texts(2)).Concat(Texts(5).Skip(4)).Concat(Texts(10).Take(6)).ToArray()
    End Function
End Module
