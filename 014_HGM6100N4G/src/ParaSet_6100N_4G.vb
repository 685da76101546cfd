''' <summary>
''' Texts of the 6100N-4G screens and messages in the three languages: _C simplified Chinese, _TW
''' traditional Chinese, _E English. Info and GetLanString pick one by Common.Language.
''' </summary>
Module ParaSet_6100N_4G
    ''' <summary>
    ''' Each member's value is the index of its text in info_Text_C, info_Text_TW and info_Text_E.
    ''' </summary>
    Public Enum info_Text
        提示
        读取数据失败
        写入数据失败
        读取配置完成
        模块配置写入完成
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
        短信通知内容设置
    End Enum
    Public info_Text_C() As String = {"提示", "读取数据失败!", "写入数据失败!", "读取配置完成!", "模块配置写入完成!", "开停机事件", "停机报警事件", "读历史记录成功!", "读历史记录失败!",
        "清除历史记录成功!", "清除历史记录失败!", "请输入密码:", "密码错误!", "读取历史记录", "清除历史记录", "确定", "取消", "事件类型", "事件", "日期", "时间", "短信通知内容设置"}
    Public info_Text_TW() As String = {"提示", "讀取數據失敗!", "寫入數據失敗!", "讀取配置完成!", "模塊配置寫入完成!", "開停機事件", "停機報警事件", "讀歷史記錄成功!", "讀歷史記錄失敗!",
        "清除歷史記錄成功!", "清除歷史記錄失敗!", "請輸入密碼:", "密碼錯誤!", "讀取歷史記錄", "清除歷史記錄", "確定", "取消", "事件類型", "事件", "日期", "時間", "短信通知內容設置"}
    Public info_Text_E() As String = {"Info", "Reading data failed!", "Write data failed!", "Read configuration completed!", "Module configuration written!", "Start/Stop Event", "Shutdown Event", "Event log read!", "Reading the event log failed!",
        "Event log cleared!", "Clearing the event log failed!", "Please input the password:", "Wrong password!", "Read Event Log", "Clear Event Log", "OK", "Cancel", "Event Type", "Event", "Date", "Time", "Notice Content Settings"}

    ''' <summary>
    ''' The warnings the SMS notice screen (Frm_GSMDetail) offers, by bit: Alarm1 the high byte of
    ''' GSM word 77, Alarm2 the low byte of GSM word 78 (as in the HGM7200's GSM block).
    ''' </summary>
    Public Alarm1_C() As String = {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", "充电失败警告", "电池欠压警告", "电池过压警告"}
    Public Alarm1_TW() As String = {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", "充電失敗警告", "電池欠壓警告", "電池過壓警告"}
    Public Alarm1_E() As String = {"High Temperature Warn", "Low Pressure Warn", "Gens Over Current Warn", "Failed to Stop Warn", "Fuel Level Warn", "Failed to Charge Warn", "Under Battery Warn", "Over Battery Warn"}
    Public Alarm2_C() As String = {"输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", "维护时间到警告", "充电器充电失败警告", "过功率警告"}
    Public Alarm2_TW() As String = {"輸入口警告", "速度信號丟失警告", "低冷却液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "維護時間到警告", "充電器充電失敗警告", "過功率警告"}
    Public Alarm2_E() As String = {"Input Warn", "Lost Speed Warn", "Coolant Level Warn", "Temp Sensor Open Warn", "Oil Sensor  Open Warn", "Maintenance Warn", "Failed to Charge IN", "Over Power Warn"}

    ''' <summary>
    ''' Start and stop causes of the event log, by the record's 0-based code.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "模拟市电异常开机", "市电异常开机", "定时开机", "定时停机"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "模擬市電異常開機", "市電異常開機", "定時開機", "定時停機"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start Off Load", "Remote Start On Load", "Aux Mains Abnormal", "Mains Fail Start", "Scheduled Start", "Scheduled Stop"}

    ''' <summary>
    ''' Shutdown alarms of the event log: index 0 is code 1.
    ''' </summary>
    Public EventShutDown_C() As String = {"紧急停机", "超速报警停机", "欠速报警停机", "速度信号丢失停机", "过频报警停机", "欠频报警停机", "过压报警停机", "欠压报警停机",
        "发电过流停机", "起动失败", "水温高报警停机", "油压低报警停机", "频率丢失报警", "外部报警停机", "燃油位低停机报警", "冷却液低停机报警",
        "温度传感器开路停机", "油压传感器开路停机", "维护时间到停机报警", "过功率停机报警", "ECU停机报警", "ECU通信失败报警"}
    Public EventShutDown_TW() As String = {"緊急停機", "超速報警停機", "欠速報警停機", "速度信號丟失停機", "過頻報警停機", "欠頻報警停機", "過壓報警停機", "欠壓報警停機",
        "發電過流停機", "起動失敗", "水溫高報警停機", "油壓低報警停機", "頻率丟失報警", "外部報警停機", "燃油位低停機報警", "冷卻液低停機報警",
        "溫度傳感器開路停機", "油壓傳感器開路停機", "維護時間到停機報警", "過功率停機報警", "ECU停機報警", "ECU通信失敗報警"}
    Public EventShutDown_E() As String = {"Emergency Stop", "Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage",
        "Over Current", "Failed To Start", "High Temp", "Low Oil Pressure", "Loss Of Frequency", "External Shutdown", "Low Fuel Level", "Low Coolant Level",
        "Temp Sensor Open Shutdown", "OP Sensor Open Shutdown", "Maintenance Due Shutdown", "Over Power Shutdown", "ECU Shutdown", "ECU Com Fail"}
End Module
