''' <summary>
''' Message texts of this part in the three languages; Info picks the one of Common.Language.
''' </summary>
Module ParaSet_EP4300
    Public Enum info_Text
        读取数据失败
        写入数据失败
        提示
        读取配置完成
        模块配置写入完成
        清除历史记录失败
        清除历史记录成功
        读历史记录成功
        读历史记录失败
        开停机事件
        停机报警事件
        请输入密码
    End Enum

    Public info_Text_C() As String = {"读取数据失败!", "写入数据失败!", "提示", "读取配置完成!", "模块配置写入完成!",
                                      "清除历史记录失败", "清除历史记录成功", "读历史记录成功", "读历史记录失败",
                                      "开停机事件", "停机报警事件", "请输入密码"}
    Public info_Text_TW() As String = {"讀取數據失敗!", "寫入數據失敗!", "提示", "讀取配置完成!", "模塊配置寫入完成!",
                                       "清除歷史記錄失敗", "清除歷史記錄成功", "讀歷史記錄成功", "讀歷史記錄失敗",
                                       "開停機事件", "停機報警事件", "請輸入密碼"}
    Public info_Text_E() As String = {"Read data failure!", "The download data failure!", "Info", "Read configuration completed!", "Write configuration completed!",
                                      "Clear eventLog failure!", "Clear eventLog success!", "Read event log complete!", "Read event log failure!",
                                      "Start/Stop event", "Shutdown alarm event", "Please input the password"}

    ''' <summary>Units of the CAN channels, by the unit number a channel's configuration holds.</summary>
    Private ReadOnly Units() As String = {"", "V", "A", "kW", "kVA", "kvar", "Hz", "°C", "kPa", "%", "r/min", "h", "L", "L/h"}

    ''' <summary>The unit text of unit number n; a number past the list has no unit.</summary>
    Public Function Unit_C(ByVal n As Integer) As String
        If n < 0 Or n >= Units.Length Then Return ""
        Return Units(n)
    End Function
End Module
