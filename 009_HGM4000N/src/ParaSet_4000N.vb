''' <summary>
''' Texts of the HGM4000N messages and screens in the three languages: _C simplified Chinese, _TW
''' traditional Chinese, _E English. Info picks one by Common.Language.
''' </summary>
Module ParaSet_4000N
    ''' <summary>Each member's value is the index of its text in info_Text_C, info_Text_TW and info_Text_E.</summary>
    Public Enum info_Text
        提示
        读取数据失败
        读取配置完成
        写入数据失败
        模块配置写入完成
        读数据成功
        写数据成功
        被其它机器锁定中_是否解锁
        请先读一次配置
        请选择正确的控制器型号
        读历史记录成功
        读历史记录失败
        清除历史记录成功
        清除历史记录失败
        开停机事件
        停机报警事件
        请输入密码
        密码错误
        确定
        取消
        读取历史记录
        清除历史记录
        读取
        写入
        事件类型
        事件
        日期
        时间
    End Enum
    Public info_Text_C() As String = {"提示", "读取数据失败!", "读取配置完成!", "写入数据失败!", "模块配置写入完成!", "读数据成功!", "写数据成功!",
        "被其它机器锁定中,是否解锁?", "请先读一次配置!", "请选择正确的控制器型号!", "读历史记录成功!", "读历史记录失败!", "清除历史记录成功!", "清除历史记录失败!",
        "开停机事件", "停机报警事件", "请输入密码:", "密码错误!", "确定", "取消", "读取历史记录", "清除历史记录", "读取", "写入", "事件类型", "事件", "日期", "时间"}
    Public info_Text_TW() As String = {"提示", "讀取數據失敗!", "讀取配置完成!", "寫入數據失敗!", "模塊配置寫入完成!", "讀數據成功!", "寫數據成功!",
        "被其它機器鎖定中,是否解鎖?", "請先讀一次配置!", "請選擇正確的控制器型號!", "讀歷史記錄成功!", "讀歷史記錄失敗!", "清除歷史記錄成功!", "清除歷史記錄失敗!",
        "開停機事件", "停機報警事件", "請輸入密碼:", "密碼錯誤!", "確定", "取消", "讀取歷史記錄", "清除歷史記錄", "讀取", "寫入", "事件類型", "事件", "日期", "時間"}
    Public info_Text_E() As String = {"Info", "Reading data failed!", "Read configuration completed!", "Write data failed!", "Module configuration written!", "Data read!", "Data written!",
        "Locked by another machine, unlock it?", "Please read the configuration first!", "Please choose the right controller model!", "Event log read!", "Reading the event log failed!", "Event log cleared!", "Clearing the event log failed!",
        "Start/Stop Event", "Shutdown Event", "Please input the password:", "Wrong password!", "OK", "Cancel", "Read Event Log", "Clear Event Log", "Read", "Write", "Event Type", "Event", "Date", "Time"}

    ''' <summary>The message text of inftxt in the current language.</summary>
    Public Function Info(ByVal inftxt As info_Text) As String
        Return GetLanString(inftxt, info_Text_C, info_Text_TW, info_Text_E)
    End Function
End Module
