''' <summary>
''' Texts of the 6100LT screens and messages in the three languages: _C simplified Chinese, _TW
''' traditional Chinese, _E English. Info and GetLanString pick one by Common.Language.
''' </summary>
Module ParaSet_6100LT
    ''' <summary>
    ''' Each member's value is the index of its text in info_Text_C, info_Text_TW and info_Text_E.
    ''' </summary>
    Public Enum info_Text
        提示
        通讯失败
        写入数据失败
        读取配置完成
        模块配置写入完成
        请输入密码
        密码错误
        确定
        取消
        请选择打印机
    End Enum
    Public info_Text_C() As String = {"提示", "通讯失败!", "写入数据失败!", "读取配置完成!", "模块配置写入完成!", "请输入密码:", "密码错误!", "确定", "取消", "请选择打印机!"}
    Public info_Text_TW() As String = {"提示", "通訊失敗!", "寫入數據失敗!", "讀取配置完成!", "模塊配置寫入完成!", "請輸入密碼:", "密碼錯誤!", "確定", "取消", "請選擇打印機!"}
    Public info_Text_E() As String = {"Info", "The communication failure!", "Write data failed!", "Read configuration completed!", "Module configuration written!", "Please input the password:", "Wrong password!", "OK", "Cancel", "Please choose a printer!"}

    ''' <summary>
    ''' The status coil groups as Mod_Enum_6100LT names them (JianKong2 to JianKong15), one text a
    ''' bit, indexed by the bit number; an empty text is a reserved bit. The status screen lists
    ''' the set bits of each group under shutdowns or warnings.
    ''' </summary>
    Public ShutDown1_C() As String = {"紧急停机", "超速报警停机", "欠速报警停机", "速度信号丢失停机", "过频报警停机", "欠频报警停机", "过压报警停机", "欠压报警停机"}
    Public ShutDown1_TW() As String = {"緊急停機", "超速報警停機", "欠速報警停機", "速度信號丟失停機", "過頻報警停機", "欠頻報警停機", "過壓報警停機", "欠壓報警停機"}
    Public ShutDown1_E() As String = {"Emergency Stop", "Over Speed Shutdown", "Under Speed Shutdown", "Loss of Speed Shutdown", "Over Frequency Shutdown", "Under Frequency Shutdown", "Over Voltage Shutdown", "Under Voltage Shutdown"}
    Public ShutDown2_C() As String = {"发电过流停机", "起动失败", "水温高报警停机", "油压低报警停机", "频率丢失报警", "输入口停机报警", "燃油位低停机报警", "冷却液低停机报警"}
    Public ShutDown2_TW() As String = {"發電過流停機", "起動失敗", "水溫高報警停機", "油壓低報警停機", "頻率丟失報警", "輸入口停機報警", "燃油位低停機報警", "冷卻液低停機報警"}
    Public ShutDown2_E() As String = {"Over Current Shutdown", "Failed to Start", "High Temp Shutdown", "Low Oil Pressure Shutdown", "Loss of Frequency", "Input Shutdown", "Low Fuel Level Shutdown", "Low Coolant Level Shutdown"}
    Public ShutDown3_C() As String = {"", "", "", "", "温度传感器开路停机", "油压传感器开路停机", "维护时间到停机报警", "过功率停机报警"}
    Public ShutDown3_TW() As String = {"", "", "", "", "溫度傳感器開路停機", "油壓傳感器開路停機", "維護時間到停機報警", "過功率停機報警"}
    Public ShutDown3_E() As String = {"", "", "", "", "Temp Sensor Open Shutdown", "OP Sensor Open Shutdown", "Maintenance Due Shutdown", "Over Power Shutdown"}
    Public ShutDown4_C() As String = {"ECU停机报警", "ECU通信失败报警", "短路报警停机", "可编程输入口2报警", "可编程输入口3报警", "可编程输入口4报警", "可编程输入口5报警", ""}
    Public ShutDown4_TW() As String = {"ECU停機報警", "ECU通信失敗報警", "短路報警停機", "可編程輸入口2報警", "可編程輸入口3報警", "可編程輸入口4報警", "可編程輸入口5報警", ""}
    Public ShutDown4_E() As String = {"ECU Shutdown", "ECU Com Fail", "Short Circuit Shutdown", "Input 2 Warning", "Input 3 Warning", "Input 4 Warning", "Input 5 Warning", ""}
    Public ShutDown5_C() As String = {"", "", "", "", "", "", "过流故障停机输入", "超速停机输入"}
    Public ShutDown5_TW() As String = {"", "", "", "", "", "", "過流故障停機輸入", "超速停機輸入"}
    Public ShutDown5_E() As String = {"", "", "", "", "", "", "Over Current Fault Input", "Over Speed Shutdown Input"}
    Public ShutDown6_C() As String = {"可编程输入口1报警停机", "可编程输入口2报警停机", "可编程输入口3报警停机", "可编程输入口4报警停机", "可编程输入口5报警停机", "进气口温度高停机", "", ""}
    Public ShutDown6_TW() As String = {"可編程輸入口1報警停機", "可編程輸入口2報警停機", "可編程輸入口3報警停機", "可編程輸入口4報警停機", "可編程輸入口5報警停機", "進氣口溫度高停機", "", ""}
    Public ShutDown6_E() As String = {"Input 1 Shutdown", "Input 2 Shutdown", "Input 3 Shutdown", "Input 4 Shutdown", "Input 5 Shutdown", "High Inlet Temp Shutdown", "", ""}

    Public Alarm1_C() As String = {"水温高警告报警", "油压低警告报警", "发电过流警告报警", "停机失败警告报警", "油位低警告", "充电失败警告", "电池电压过低警告报警", "电池电压过高警告报警"}
    Public Alarm1_TW() As String = {"水溫高警告報警", "油壓低警告報警", "發電過流警告報警", "停機失敗警告報警", "油位低警告", "充電失敗警告", "電池電壓過低警告報警", "電池電壓過高警告報警"}
    Public Alarm1_E() As String = {"High Temp Warning", "Low Oil Pressure Warning", "Over Current Warning", "Failed to Stop", "Low Fuel Level Warning", "Charge Alternator Failure", "Battery Under Voltage", "Battery Over Voltage"}
    Public Alarm2_C() As String = {"输入口警告报警", "速度信号丢失警告", "冷却液低警告", "温度传感器开路警告", "油压传感器开路警告", "维护时间到警告", "充电器充电失败警告", "过功率警告"}
    Public Alarm2_TW() As String = {"輸入口警告報警", "速度信號丟失警告", "冷卻液低警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "維護時間到警告", "充電器充電失敗警告", "過功率警告"}
    Public Alarm2_E() As String = {"Input Warning", "Loss of Speed Warning", "Low Coolant Level Warning", "Temp Sensor Open Warning", "OP Sensor Open Warning", "Maintenance Due Warning", "Charger Failure Warning", "Over Power Warning"}
    Public Alarm3_C() As String = {"", "", "", "", "", "", "", "ECU警告"}
    Public Alarm3_TW() As String = {"", "", "", "", "", "", "", "ECU警告"}
    Public Alarm3_E() As String = {"", "", "", "", "", "", "", "ECU Warning"}
    Public Alarm4_C() As String = {"", "", "", "", "", "", "短路报警", "可编程输入口1报警"}
    Public Alarm4_TW() As String = {"", "", "", "", "", "", "短路報警", "可編程輸入口1報警"}
    Public Alarm4_E() As String = {"", "", "", "", "", "", "Short Circuit Warning", "Input 1 Warning"}
    Public Alarm5_C() As String = {"驾驶员警告", "油中含水", "SVS", "DPF积碳量", "DPF再生", "DPF禁止再生", "排气高温警告", "DPF再生提醒"}
    Public Alarm5_TW() As String = {"駕駛員警告", "油中含水", "SVS", "DPF積碳量", "DPF再生", "DPF禁止再生", "排氣高溫警告", "DPF再生提醒"}
    Public Alarm5_E() As String = {"Driver Warning", "Water in Fuel", "SVS", "DPF Soot Load", "DPF Regeneration", "DPF Regen Inhibited", "High Exhaust Temp Warning", "DPF Regen Reminder"}
    Public Alarm6_C() As String = {"再生勿合闸带载", "尿素液位低警告", "尿素温度高警告", "即将激活严重限制", "再生中", "需服务再生", "需进行驻车再生", "需服务站进行再生"}
    Public Alarm6_TW() As String = {"再生勿合閘帶載", "尿素液位低警告", "尿素溫度高警告", "即將激活嚴重限制", "再生中", "需服務再生", "需進行駐車再生", "需服務站進行再生"}
    Public Alarm6_E() As String = {"Regenerating, Do Not Load", "Low Urea Level Warning", "High Urea Temp Warning", "Severe Inducement Soon", "Regenerating", "Service Regen Needed", "Park Regen Needed", "Service Station Regen Needed"}
    ''' <summary>
    ''' Bits 0 and 1 are of group 15 (RealTimeByteData(14)), bits 6 and 7 of group 9
    ''' (RealTimeByteData(8)); the status screen reads each group's own bits only.
    ''' </summary>
    Public Alarm7_C() As String = {"需驻车再生", "进气口温度高警告", "", "", "", "", "补油失败警告", "合闸分励警告"}
    Public Alarm7_TW() As String = {"需駐車再生", "進氣口溫度高警告", "", "", "", "", "補油失敗警告", "合閘分勵警告"}
    Public Alarm7_E() As String = {"Park Regen Needed", "High Inlet Temp Warning", "", "", "", "", "Fuel Refill Failure Warning", "Close Shunt Trip Warning"}

    ''' <summary>
    ''' The generator set's state (Monitor.发电机状态), by its code 0 to 14; 0, 8, 9 and 14 are the
    ''' states without a countdown.
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    ''' <summary>
    ''' Functions of the programmable inputs (输入口n设置) and outputs (开关量输出口n设置), by the
    ''' setting's value: the number and, where known, its name. Output function 29 is the remote
    ''' controlled output that the status screen's buttons switch. HGM6110LT (_10) and HGM6120LT
    ''' (_20) share the lists.
    ''' </summary>
    Public Input_20_C() As String = Functions("未使用", "输入功能", 0, "")
    Public Input_20_TW() As String = Functions("未使用", "輸入功能", 0, "")
    Public Input_20_E() As String = Functions("Not Used", "Input Function", 0, "")
    Public Input_10_C() As String = Input_20_C
    Public Input_10_TW() As String = Input_20_TW
    Public Input_10_E() As String = Input_20_E
    Public Output_20_C() As String = Functions("未使用", "输出功能", 29, "遥控输出")
    Public Output_20_TW() As String = Functions("未使用", "輸出功能", 29, "遙控輸出")
    Public Output_20_E() As String = Functions("Not Used", "Output Function", 29, "Remote Control Output")
    Public Output_10_C() As String = Output_20_C
    Public Output_10_TW() As String = Output_20_TW
    Public Output_10_E() As String = Output_20_E

    Private Function Functions(ByVal NotUsed As String, ByVal Generic As String, ByVal Known As Integer, ByVal KnownName As String) As String()
        Dim List(99) As String
        For i As Integer = 0 To 99
            List(i) = Format(i, "00") & " " & If(i = 0, NotUsed, If(i = Known And Known > 0, KnownName, Generic & " " & i))
        Next
        Return List
    End Function
End Module
