''' <summary>
''' Texts of the 6100N screens and messages in the three languages: _C simplified Chinese, _TW
''' traditional Chinese, _E English. Info and GetLanString pick one by Common.Language.
''' </summary>
Module ParaSet_6100N
    ''' <summary>
    ''' Offsets in BigConfig_1000 of the entries the code names.
    ''' </summary>
    Public Enum Address_Enum
        控制器密码 = 73
    End Enum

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
    Public info_Text_C() As String = {"提示", "通讯失败!", "读取数据失败!", "写入数据失败!", "读取配置完成!", "模块配置写入完成!", "读数据成功!", "写数据成功!",
        "被其它机器锁定中，是否解锁?", "请先读一次配置!", "请选择正确的控制器型号!", "开停机事件", "停机报警事件", "读历史记录成功!", "读历史记录失败!",
        "清除历史记录成功!", "清除历史记录失败!", "请输入密码:", "密码错误!", "读取历史记录", "清除历史记录", "确定", "取消", "事件类型", "事件", "日期", "时间"}
    Public info_Text_TW() As String = {"提示", "通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "讀取配置完成!", "模塊配置寫入完成!", "讀數據成功!", "寫數據成功!",
        "被其它機器鎖定中，是否解鎖?", "請先讀一次配置!", "請選擇正確的控制器型號!", "開停機事件", "停機報警事件", "讀歷史記錄成功!", "讀歷史記錄失敗!",
        "清除歷史記錄成功!", "清除歷史記錄失敗!", "請輸入密碼:", "密碼錯誤!", "讀取歷史記錄", "清除歷史記錄", "確定", "取消", "事件類型", "事件", "日期", "時間"}
    Public info_Text_E() As String = {"Info", "The communication failure!", "Reading data failed!", "Write data failed!", "Read configuration completed!", "Module configuration written!", "Data read!", "Data written!",
        "Locked by another computer. Unlock it?", "Please read the configuration first!", "Please choose the right controller model!", "Start/Stop Event", "Shutdown Event", "Event log read!", "Reading the event log failed!",
        "Event log cleared!", "Clearing the event log failed!", "Please input the password:", "Wrong password!", "Read Event Log", "Clear Event Log", "OK", "Cancel", "Event Type", "Event", "Date", "Time"}

    ''' <summary>
    ''' Start and stop causes of the event log, by the record's 0-based code.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "模拟市电异常开机", "市电异常开机", "定时开机", "定时停机"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "模擬市電異常開機", "市電異常開機", "定時開機", "定時停機"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start Off Load", "Remote Start On Load", "Aux Mains Abnormal", "Mains Fail Start", "Scheduled Start", "Scheduled Stop"}

    ''' <summary>
    ''' Shutdown alarms of the event log, in the order of the controller's shutdown status bits:
    ''' index 0 is code 1 (ReadEventlog subtracts one).
    ''' </summary>
    Public EventShutDown_C() As String = {"紧急停机", "超速报警停机", "欠速报警停机", "速度信号丢失停机", "过频报警停机", "欠频报警停机", "过压报警停机", "欠压报警停机",
                "发电过流停机", "起动失败", "水温高报警停机", "油压低报警停机", "频率丢失报警", "外部报警停机", "燃油位低停机报警", "冷却液低停机报警",
                "温度传感器开路停机", "油压传感器开路停机", "维护时间到停机报警", "过功率停机报警"}
    Public EventShutDown_TW() As String = {"緊急停機", "超速報警停機", "欠速報警停機", "速度信號丟失停機", "過頻報警停機", "欠頻報警停機", "過壓報警停機", "欠壓報警停機",
                "發電過流停機", "起動失敗", "水溫高報警停機", "油壓低報警停機", "頻率丟失報警", "外部報警停機", "燃油位低停機報警", "冷卻液低停機報警",
                "溫度傳感器開路停機", "油壓傳感器開路停機", "維護時間到停機報警", "過功率停機報警"}
    Public EventShutDown_E() As String = {"Emergency Stop", "Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage",
                "Over Current", "Failed To Start", "High Temp", "Low Oil Pressure", "Loss Of Frequency", "External Shutdown", "Low Fuel Level", "Low Coolant Level",
                "Temp Sensor Open", "OP Sensor Open", "Maintenance Due", "Over Power"}
End Module
