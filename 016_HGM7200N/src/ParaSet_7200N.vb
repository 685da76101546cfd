''' <summary>
''' Holds the program's fixed texts in three parallel forms: Simplified Chinese (the _C arrays),
''' Traditional Chinese (_TW) and English (_E). These are the dialog messages indexed by info_Text
''' and the names of the shutdown alarms, the trip-and-shutdown alarms and the start and stop
''' events. Within each group the three arrays run in the same order and have the same length, so
''' one index picks the same text in each language. Shown callers pass an info_Text member to Info,
''' as the password dialog and the language-pack screen do with 提示, 未连接, 只能通过USB写入, 密码错误或无权操作 and
''' 请输入密码. Adding a message therefore means adding an enum member and an entry at the same place in
''' all three message arrays.
''' </summary>
Module ParaSet_7200N
#Region "系统配置值"
    ''' <summary>
    ''' Numbered from 0 with no gaps, so each member's value is its place in the message arrays: 提示
    ''' is 5, 未连接 is 10, 密码错误或无权操作 is 36, 只能通过USB写入 is 75, and the last member, 请输入密码, is 90. A
    ''' member's name need not match its text word for word: 未连接 shows the communication-fault text
    ''' (通讯故障, COM Err), and 密码错误或无权操作 asks for the password again. Inserting a member anywhere but
    ''' the end shifts every later value, and the same insertion must then be made in all three
    ''' arrays.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败
        写入数据失败
        文件类型错误
        打开文件时出错
        提示
        警告
        错误
        读取配置完成
        模块配置写入完成
        未连接
        已连接
        清除历史记录提示
        字符不存在_请选用其它字符
        误差太大_不能写入
        警告报警
        停机报警
        跳闸报警
        关于
        同样的设置已经存在输入口
        确认将配置写入模块_非专业人员请勿操作
        清除历史记录失败
        清除历史记录成功
        读取配置数据错误
        初始化配置文件不存在_请与厂家联系
        修改
        的默认配置后再重新起动
        初始化错误
        保存
        文件保存成功
        文件不存在
        缺少字库文件_请与厂家联系
        保存历史记录成功
        没有要保存的内容
        新建
        密码输入不一致
        密码错误或无权操作
        跳闸不停机
        字库不正确_请与厂家联系
        确定要取消
        读历史记录成功
        读历史记录失败
        开停机事件
        停机报警事件
        跳闸停机报警
        网络检测失败
        跳闸不停机报警
        输入显示内容
        输入站点信息
        退出
        输入传感器名称
        是否打开此应用程序
        打印完毕
        打印发生错误
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替
        输入维护报警显示字符串
        输出口备注显示字符串
        请选择正确的控制器型号
        传感器公共端是否已接地
        文件错误请与厂家联系
        该型号控制器的测试软件尚未上传
        网络连接超时
        输入显示内容9560
        跳闸报警2
        模块状态事件
        输入控制器描述
        确定删除该曲线吗
        请输入曲线名称
        该点的坐标不能小于前一个坐标点
        确定删除吗
        只能通过USB连接后写入
        通讯已连接是否读取配置
        只能放置半行
        请输入站点名称
        是否恢复字库
        只能通过USB写入
        被其它机器锁定中_是否解锁
        读数据成功
        写数据成功
        请先读一次配置
        检验失败
        请选择打印机
        ' The font messages of the communication cycle, after the 82 above.
        恢复成功
        恢复失败
        字库不正确是否重写字库
        写字库失败
        字库超限
        清空字库失败
        清空字库成功
        不支持写字库485
        请输入密码
    End Enum

#End Region

    ''' <summary>
    ''' Messages looked up by info_Text, 91 entries that must match the enum one for one. The vbCrLf
    ''' pieces put line breaks inside the dialog text. The spaces between and around the characters
    ''' of entries 15 to 17 are part of the displayed text.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误",
                "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", _
                "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件不存在",
                "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", _
                "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", _
                "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", _
                 "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "请输入站点名称!", "是否恢复字库?", "只能通过USB连接写入", "被其它机器锁定中,是否解锁?", "读数据成功!", "写数据成功!", "请先读一次配置!", "检验失败", "请选择打印机", "恢复成功", "恢复失败", "字库不正确,是否重写字库?", "写字库失败", "字库超限,是否清空字库?清空字库后需要重新写配置和语言包(如果已写语言包)", "清空字库失败", "清空字库成功", "485通讯不支持写字库,新的字符未写入!", "请输入密码"}


    ''' <summary>
    ''' The Traditional Chinese messages, entry for entry at the same indexes as info_Text_C. The
    ''' line break inside entry 12 and the spaced alarm titles at 15 to 17 sit in the same places as
    ''' in the Simplified table.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤",
                "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", _
                "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件不存在",
                "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", _
                "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", _
                "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", _
                 "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "請輸入站點名稱!", "是否恢復字庫?", "只能通過USB連接寫入", "被其它機器鎖定中,是否解鎖?", "讀數據成功!", "寫數據成功!", "請先讀一次配置!", "檢驗失敗", "請選擇打印機", "恢復成功", "恢復失敗", "字庫不正確,是否重寫字庫?", "寫字庫失敗", "字庫超限,是否清空字庫?清空字庫後需要重新寫配置和語言包(如果已寫語言包)", "清空字庫失敗", "清空字庫成功", "485通訊不支持寫字庫,新的字符未寫入!", "請輸入密碼"}

    ''' <summary>
    ''' The English messages at the same indexes, though their line breaks do not follow the Chinese
    ''' ones. Entry 12 breaks twice, and entries 20, 54 and 71 break once where the Chinese text
    ''' runs on. The alarm titles at 15 to 17 and entry 46 carry leading or trailing spaces that are
    ''' part of the displayed text. Entries 66 and 69 hold the same sentence for two different
    ''' members.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "An error occurs as the document is opened!", "Info", "Warn", "Error", _
                "Read configuration completed!", "Write configuration completed!", "COM Err", "COM OK", _
                "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", " SHUTDOWN ", " ELECTRICAL TRIP ", "About", "The options of the same hases already exist to input.", "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", _
                "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", "Trip and Stop", _
                "Network detect is failed!", " ELECTRICAL TRIP NOT SHUTDOWN", "Enter remarks(e.g. High Temperature Warn).", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", _
                "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", _
                "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Please input site name!", "Restore the character database or not?", "Only can be written in via USB connection.", "Locking by other devices,should unlock it?", "Read configuration completed!", "The data writes to complete!", "Read the configuration first!", "Check Failure", "Please select printer", "Restore OK", "Restore failed", "Font library is incorrect,whether to rewrite?", "Write fonts failed", "Font library is out of limit,whether to empty?After clearing,you need to write the config and language package again(if has been written)", "Clear Font library failed", "Clear Font library OK", "Fonts can not be written over RS485, the new characters are not written!", "Please input password"}

    ''' <summary>
    ''' Shutdown alarm names, 64 entries, where 保留 holds a reserved place so the later entries keep
    ''' their indexes. Indexes 0 to 23 are single alarms. From 24 the sensors come in groups of four
    ''' (open circuit, high, low, reserved): temperature sensors 1 to 3 first, then oil pressure 1
    ''' to 3, then level 1 to 3. Indexes 60 to 63 are reserved. A sensor entry therefore sits at 24
    ''' + 4 × (3 × quantity + sensor − 1) + kind; for example, oil pressure (quantity 1), sensor 2,
    ''' low (kind 2) gives 24 + 16 + 2 = 42.
    ''' </summary>
    Public EventShutDown_C() As String = {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警", "发电过频报警停机", "发电欠频停机", "发电过压停机", "发电欠压停机",
                "起动失败报警", "发电过流停机", "维护时间到报警停机", "ECU报警停机", "逆功率报警停机", "过功率报警停机", "温度高报警停机(IN)", "油压低报警停机(IN)",
                "ECU通信失败报警停机", "温度高报警停机ECU", "油压低报警停机ECU", "温度低报警停机ECU", "输入口停机报警", "油压高报警停机ECU", "保留", "保留",
                "传感器1温度开路停机", "传感器1温度高报警停机", "传感器1温度低报警停机", "保留",
                "传感器2温度开路停机", "传感器2温度高报警停机", "传感器2温度低报警停机", "保留",
                "传感器3温度开路停机", "传感器3温度高报警停机", "传感器3温度低报警停机", "保留",
                "传感器1油压开路停机", "传感器1油压高报警停机", "传感器1油压低报警停机", "保留",
                "传感器2油压开路停机", "传感器2油压高报警停机", "传感器2油压低报警停机", "保留",
                "传感器3油压开路停机", "传感器3油压高报警停机", "传感器3油压低报警停机", "保留",
                "传感器1液位开路停机", "传感器1液位高报警停机", "传感器1液位低报警停机", "保留",
                "传感器2液位开路停机", "传感器2液位高报警停机", "传感器2液位低报警停机", "保留",
                "传感器3液位开路停机", "传感器3液位高报警停机", "传感器3液位低报警停机", "保留",
                "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Traditional Chinese shutdown names in the same 64 places as EventShutDown_C, including the
    ''' reserved ones.
    ''' </summary>
    Public EventShutDown_TW() As String = {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警", "發電過頻報警停機", "發電欠頻停機", "發電過壓停機", "發電欠壓停機",
                "起動失敗報警", "發電過流停機", "維護時間到報警停機", "ECU報警停機", "逆功率報警停機", "過功率報警停機", "溫度高報警停機(IN)", "油壓低報警停機(IN)",
                "ECU通信失敗報警停機", "溫度高報警停機ECU", "油壓低報警停機ECU", "溫度低報警停機ECU", "輸入口停機報警", "油壓高報警停機ECU", "保留", "保留",
                "傳感器1溫度開路停機", "傳感器1溫度高報警停機", "傳感器1溫度低報警停機", "保留",
                "傳感器2溫度開路停機", "傳感器2溫度高報警停機", "傳感器2溫度低報警停機", "保留",
                "傳感器3溫度開路停機", "傳感器3溫度高報警停機", "傳感器3溫度低報警停機", "保留",
                "傳感器1油壓開路停機", "傳感器1油壓高報警停機", "傳感器1油壓低報警停機", "保留",
                "傳感器2油壓開路停機", "傳感器2油壓高報警停機", "傳感器2油壓低報警停機", "保留",
                "傳感器3油壓開路停機", "傳感器3油壓高報警停機", "傳感器3油壓低報警停機", "保留",
                "傳感器1液位開路停機", "傳感器1液位高報警停機", "傳感器1液位低報警停機", "保留",
                "傳感器2液位開路停機", "傳感器2液位高報警停機", "傳感器2液位低報警停機", "保留",
                "傳感器3液位開路停機", "傳感器3液位高報警停機", "傳感器3液位低報警停機", "保留",
                "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' English shutdown names at the same 64 indexes. In the sensor entries, WT, OP and WL stand
    ''' for the temperature, oil pressure and level groups of the Chinese table, and Halt stands for
    ''' 停机.
    ''' </summary>
    Public EventShutDown_E() As String = {"Emergency Stop", "Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage",
                "Failed To Start", "Over Current", "Maintenance Over Time", "ECU Shutdown", "Reverse Power Shutdown", "Over Power Shutdown", "High Temp Shutdown(IN)", "Low OP Shutdown(IN)",
                "ECU Com Fail Shutdown", "High Temp ShutdownECU", "Low OP ShutdownECU", "Low Temp ShutdownECU", "Input Shutdown", "High OP ShutdownECU", "Reserved", "Reserved",
                "Sensor1 WT Open Halt", "Sensor1 WT High Halt", "Sensor1 WT Low Halt", "Reserved",
                "Sensor2 WT Open Halt", "Sensor2 WT High Halt", "Sensor2 WT Low Halt", "Reserved",
                "Sensor3 WT Open Halt", "Sensor3 WT High Halt", "Sensor3 WT Low Halt", "Reserved",
                "Sensor1 OP Open Halt", "Sensor1 OP High Halt", "Sensor1 OP Low Halt", "Reserved",
                "Sensor2 OP Open Halt", "Sensor2 OP High Halt", "Sensor2 OP Low Halt", "Reserved",
                "Sensor3 OP Open Halt", "Sensor3 OP High Halt", "Sensor3 OP Low Halt", "Reserved",
                "Sensor1 WL Open Halt", "Sensor1 WL High Halt", "Sensor1 WL Low Halt", "Reserved",
                "Sensor2 WL Open Halt", "Sensor2 WL High Halt", "Sensor2 WL Low Halt", "Reserved",
                "Sensor3 WL Open Halt", "Sensor3 WL High Halt", "Sensor3 WL Low Halt", "Reserved",
                "Reserved", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' Trip-and-shutdown alarm names, 64 entries. Indexes 0 to 3 are single alarms and 4 to 15 are
    ''' input ports 1 to 12. Indexes 16 to 31 are the ports of four input expansion modules, 32 is
    ''' the GSM link failure, 33 to 36 are input-module failures, 37 to 46 are output modules 1 to
    ''' 10 and 47 to 50 are display modules 1 to 4. Indexes 51 to 63 are reserved. An expansion port
    ''' sits at 16 + 4 × (module − 1) + (port − 1); for example, module 3 port 2 gives 16 + 8 + 1 =
    ''' 25.
    ''' </summary>
    Public EventTripandShutDown_C() As String = {"过流跳闸停机", "维护时间到跳闸停机", "逆功率跳闸停机", "过功率跳闸停机",
                "输入口1跳闸停机", "输入口2跳闸停机", "输入口3跳闸停机", "输入口4跳闸停机", "输入口5跳闸停机", "输入口6跳闸停机",
                "输入口7跳闸停机", "输入口8跳闸停机", "输入口9跳闸停机", "输入口10跳闸停机", "输入口11跳闸停机", "输入口12跳闸停机",
                "输入模块1口1跳闸停机", "输入模块1口2跳闸停机", "输入模块1口3跳闸停机", "输入模块1口4跳闸停机",
                "输入模块2口1跳闸停机", "输入模块2口2跳闸停机", "输入模块2口3跳闸停机", "输入模块2口4跳闸停机",
                "输入模块3口1跳闸停机", "输入模块3口2跳闸停机", "输入模块3口3跳闸停机", "输入模块3口4跳闸停机",
                "输入模块4口1跳闸停机", "输入模块4口2跳闸停机", "输入模块4口3跳闸停机", "输入模块4口4跳闸停机",
                "GSM通信失败跳闸停机", "输入1通信失败跳闸停机", "输入2通信失败跳闸停机", "输入3通信失败跳闸停机", "输入4通信失败跳闸停机",
                "输出1通信失败跳闸停机", "输出2通信失败跳闸停机", "输出3通信失败跳闸停机", "输出4通信失败跳闸停机", "输出5通信失败跳闸停机",
                "输出6通信失败跳闸停机", "输出7通信失败跳闸停机", "输出8通信失败跳闸停机", "输出9通信失败跳闸停机", "输出10通信失败跳闸停机",
                "显示1通信失败跳闸停机", "显示2通信失败跳闸停机", "显示3通信失败跳闸停机", "显示4通信失败跳闸停机",
                "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' Traditional Chinese trip-and-shutdown names in the same 64 places as EventTripandShutDown_C.
    ''' </summary>
    Public EventTripandShutDown_TW() As String = {"過流跳閘停機", "維護時間到跳閘停機", "逆功率跳閘停機", "過功率跳閘停機",
                "輸入口1跳閘停機", "輸入口2跳閘停機", "輸入口3跳閘停機", "輸入口4跳閘停機", "輸入口5跳閘停機", "輸入口6跳閘停機",
                "輸入口7跳閘停機", "輸入口8跳閘停機", "輸入口9跳閘停機", "輸入口10跳閘停機", "輸入口11跳閘停機", "輸入口12跳閘停機",
                "輸入模塊1口1跳閘停機", "輸入模塊1口2跳閘停機", "輸入模塊1口3跳閘停機", "輸入模塊1口4跳閘停機",
                "輸入模塊2口1跳閘停機", "輸入模塊2口2跳閘停機", "輸入模塊2口3跳閘停機", "輸入模塊2口4跳閘停機",
                "輸入模塊3口1跳閘停機", "輸入模塊3口2跳閘停機", "輸入模塊3口3跳閘停機", "輸入模塊3口4跳閘停機",
                "輸入模塊4口1跳閘停機", "輸入模塊4口2跳閘停機", "輸入模塊4口3跳閘停機", "輸入模塊4口4跳閘停機",
                "GSM通信失敗跳閘停機", "輸入1通信失敗跳閘停機", "輸入2通信失敗跳閘停機", "輸入3通信失敗跳閘停機", "輸入4通信失敗跳閘停機",
                "輸出1通信失敗跳閘停機", "輸出2通信失敗跳閘停機", "輸出3通信失敗跳閘停機", "輸出4通信失敗跳閘停機", "輸出5通信失敗跳閘停機",
                "輸出6通信失敗跳閘停機", "輸出7通信失敗跳閘停機", "輸出8通信失敗跳閘停機", "輸出9通信失敗跳閘停機", "輸出10通信失敗跳閘停機",
                "顯示1通信失敗跳閘停機", "顯示2通信失敗跳閘停機", "顯示3通信失敗跳閘停機", "顯示4通信失敗跳閘停機",
                "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留", "保留"}
    ''' <summary>
    ''' English trip-and-shutdown names at the same indexes. The first four drop the 跳闸停机 ending of
    ''' the Chinese, and "EXP n Input m" covers the expansion-module range 16 to 31.
    ''' </summary>
    Public EventTripandShutDown_E() As String = {"Over Current", "Maintenance Over Time", "Reverse Power", "Over Power",
                "Input 1 ELE Trip", "Input 2 ELE Trip", "Input 3 ELE Trip", "Input 4 ELE Trip", "Input 5 ELE Trip", "Input 6 ELE Trip",
                "Input 7 ELE Trip", "Input 8 ELE Trip", "Input 9 ELE Trip", "Input 10 ELE Trip", "Input 11 ELE Trip", "Input 12 ELE Trip",
                "EXP 1 Input 1 ELE Trip", "EXP 1 Input 2 ELE Trip", "EXP 1 Input 3 ELE Trip", "EXP 1 Input 4 ELE Trip",
                "EXP 2 Input 1 ELE Trip", "EXP 2 Input 2 ELE Trip", "EXP 2 Input 3 ELE Trip", "EXP 2 Input 4 ELE Trip",
                "EXP 3 Input 1 ELE Trip", "EXP 3 Input 2 ELE Trip", "EXP 3 Input 3 ELE Trip", "EXP 3 Input 4 ELE Trip",
                "EXP 4 Input 1 ELE Trip", "EXP 4 Input 2 ELE Trip", "EXP 4 Input 3 ELE Trip", "EXP 4 Input 4 ELE Trip",
                "GSM Com Fail ELE Trip", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", "Input-Mod 4 Com Fail",
                "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail",
                "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail",
                "Display-Mod 1 Com Fail", "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail",
                "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved"}

    ''' <summary>
    ''' Start and stop event names, 14 entries: 0 is a manual start, 1 a manual stop and 2 an
    ''' automatic stop. Indexes 3 to 13 are start causes, the last two being the master and the
    ''' standby unit of the cycling start.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "模拟市电异常开机", "市电异常开机",
                "调度不带载开机", "调度带载开机", "需求开机", "孤岛开机", "电池欠压开机", "主机循环开机", "备机循环开机"}
    ''' <summary>
    ''' Traditional Chinese start and stop event names in the same 14 places as StartEvent_C.
    ''' </summary>
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "模擬市電異常開機", "市電異常開機",
                "調度不帶載開機", "調度帶載開機", "需求開機", "孤島開機", "電池欠壓開機", "主機循環開機", "備機循環開機"}
    ''' <summary>
    ''' English start and stop event names at the same 14 indexes. Entry 5 reads "Aux Mains
    ''' Abnormal" where the Chinese names a simulated mains-failure start.
    ''' </summary>
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start Off Load", "Remote Start On Load", "Aux Mains Abnormal", "Mains Fail Start",
                "Scheduled Run Off Load", "Scheduled Run On Load", "According To Demand", "Island Start", "Battery Low Start", "Master Device Cycle To Start", "Slave Device Cycle To Start"}
End Module
