''' <summary>
''' Holds the captions the program shows for controller settings, engine and switch states, start
''' events, alarms, trips and shutdowns. Every table is a module-level public String array with
''' three parallel versions: simplified Chinese (_C), traditional Chinese (_TW) and English (_E).
''' The three versions of a table are kept in the same order, so one zero-based index names the same
''' item in each language, and a numeric code is turned into text by indexing the array for the
''' current language. The info_Text enum gives names to positions in the info_Text_* message arrays.
''' The module has no methods; its only state is these shared arrays, which any code in the program
''' can read or overwrite.
''' </summary>
Module ParaSet_7200N
#Region "系统配置值"
    ''' <summary>
    ''' Names the positions in info_Text_C, info_Text_TW and info_Text_E. Only the first member has
    ''' an explicit value, so members count up from 0 in declaration order to 81, and each of the
    ''' three arrays holds 82 strings in that same order. For example, 未连接 is 10 and selects "通讯故障"
    ''' / "COM Err". The member names are identifiers only, and the texts they select can be worded
    ''' differently. Inserting or removing a member shifts every later value, so the string at the
    ''' same position must change in all three arrays at once.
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
    End Enum

#End Region


    ''' <summary>
    ''' Operating modes in the order stop (0), manual (1), auto (2). The TW and E arrays keep this
    ''' order, so one stored mode value shows the same mode in any language. Reordering one version
    ''' alone would make the languages disagree about what a value means.
    ''' </summary>
    Public SDModule_C() As String = {"停机模式", "手动模式", "自动模式"}
    Public SDModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public SDModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}

    ''' <summary>
    ''' Three language choices, with index 2 meaning "other". The _C and _TW arrays hold identical
    ''' strings in simplified characters, so either Chinese setting shows the same list.
    ''' </summary>
    Public Language_C() As String = {"中文", "英文", "其他"}
    Public Language_TW() As String = {"中文", "英文", "其他"}
    Public Language_E() As String = {"Chinese", "English", "Other"}

    ''' <summary>
    ''' Wiring arrangements from three-phase four-wire at index 0 down to single-phase two-wire at
    ''' index 3. The bracketed code such as 3P4W is the same in all three versions, so it is the
    ''' part of a caption that stays fixed when the language changes.
    ''' </summary>
    Public MainsType_C() As String = {"三相四线(3P4W)", "三相三线(3P3W)", "二相三线(2P3W)", "单相二线(1P2W)"}
    ''' <summary>
    ''' Traditional version of the wiring list, with 綫 in place of 线 and 單 in place of 单. The order
    ''' and bracketed codes match MainsType_C.
    ''' </summary>
    Public MainsType_TW() As String = {"三相四綫(3P4W)", "三相三綫(3P3W)", "二相三綫(2P3W)", "單相二綫(1P2W)"}
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}

    ''' <summary>
    ''' Five sensors that a setting can refer to. Indices 1 and 2 are the two programmable sensors.
    ''' In the English list, index 3 "OP Sensor" is the oil pressure sensor and index 4 "FL Sensor"
    ''' is the fuel level sensor.
    ''' </summary>
    Public AssociatedSensor_C() As String = {"温度传感器", "可编程传感器1", "可编程传感器2", "油压传感器", "燃油位传感器"}
    Public AssociatedSensor_TW() As String = {"溫度傳感器", "可編程傳感器1", "可編程傳感器2", "油壓傳感器", "燃油位傳感器"}
    Public AssociatedSensor_E() As String = {"Temperature Sensor", "Flexible Sensor 1", "Flexible Sensor 2", "OP Sensor", "FL Sensor"}

    ''' <summary>
    ''' Two mains handling choices. "AMF" at index 0 is written the same way in every language;
    ''' index 1 is display only.
    ''' </summary>
    Public MainsOption_C() As String = {"AMF", "仅显示"}
    Public MainsOption_TW() As String = {"AMF", "僅顯示"}
    Public MainsOption_E() As String = {"AMF", "Display only"}

    ''' <summary>
    ''' Whether the generator is checked (0) or not checked (1).
    ''' </summary>
    Public GensOption_C() As String = {"检测", "不检测"}
    Public GensOption_TW() As String = {"檢測", "不檢測"}
    Public GensOption_E() As String = {"Check", "No Check"}

    ''' <summary>
    ''' Delay characteristic: index 0 is definite time and index 1 is inverse time. The English list
    ''' uses the abbreviations DMT and IDMT where the Chinese lists spell the terms out.
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"DMT", "IDMT"}

    ''' <summary>
    ''' Theme choices: index 0 is the default theme, index 1 the OEM plant theme and index 2 the
    ''' end-user theme.
    ''' </summary>
    Public UserPageSelect_C() As String = {"默认主题", "OEM工厂主题", "终端用户主题"}
    Public UserPageSelect_TW() As String = {"默認主題", "OEM工廠主題", "終端用戶主題"}
    Public UserPageSelect_E() As String = {"Default Theme", "OEM Plant Theme", "Terminal Users Theme"}


    ''' <summary>
    ''' Server choices. Indices 0 and 1 are fixed, named platforms and index 2 is user-defined. The
    ''' English list gives its own labels for the two named entries, so comparing caption text
    ''' across languages would not match; compare indices instead.
    ''' </summary>
    Public ServerSet_C() As String = {"特云数智", "智云平台", "自定义"}
    Public ServerSet_TW() As String = {"特云數智", "智云平台", "自定義"}
    Public ServerSet_E() As String = {"TEYUN", "NorleNix Cloud", "User Configured"}

    ''' <summary>
    ''' Twenty-one quantities, one per index, from working mode at 0 to alarm state at 20. Examples:
    ''' D+ voltage is 10, total running time is 15 and ATS state is 19. The literal continues onto
    ''' the next line through implicit continuation after the comma.
    ''' </summary>
    Public GSMBack_C() As String = {"工作模式", "市电电压", "发电电压", "负载电流", "市电频率", "发电频率", "有功功率", "视在功率", "功率因数", "电池电压", "D+电压", "水温",
                   "油压", "液位", "转速", "累计运行时间", "油机状态", "电池组电压", "机房温度", "ATS状态", "报警状态"}
    Public GSMBack_TW() As String = {"工作模式", "市電電壓", "發電電壓", "負載電流", "市電頻率", "發電頻率", "有功功率", "視在功率", "功率因數", "電池電壓", "D+電壓", "水溫",
                   "油壓", "液位", "轉速", "累計運行時間", "油機狀態", "電池組電壓", "機房溫度", "ATS狀態", "報警狀態"}
    ''' <summary>
    ''' English version of the same 21 quantities. Short forms such as "Load kW", "Load kVA" and
    ''' "Load PF" stand at indices 6, 7 and 8, matching active power, apparent power and power
    ''' factor in the Chinese lists.
    ''' </summary>
    Public GSMBack_E() As String = {"Works Mode", "Mains Volt", "Gen Volt", "Load Current", "Mains Freq", "Gen Freq", "Load kW", "Load kVA", "Load PF", "Battery Volt",
                                "Charge Volt(D+)", "Water Temperature", "Oil Press(OP)", "Fuel Level", "Speed", "Total Hour", "Engine State", "Pile Volt", "Room Temperature", "ATS State", "Alarm State"}
    ''' <summary>
    ''' Two alarm actions: warn (0) and shutdown (1). Compare ActionType1_C, where index 1 means
    ''' trip without stopping, so the meaning of a stored 1 depends on which table it is shown with.
    ''' </summary>
    Public ActionType_C() As String = {"警告", "报警停机"}
    Public ActionType_TW() As String = {"警告", "報警停機"}
    Public ActionType_E() As String = {"Warn", "Shutdown"}

    ''' <summary>
    ''' Two actions: warn (0) and trip without stopping the engine (1). Index 0 matches ActionType_C
    ''' and only index 1 differs.
    ''' </summary>
    Public ActionType1_C() As String = {"警告", "跳闸不停机"}
    Public ActionType1_TW() As String = {"警告", "跳閘不停機"}
    Public ActionType1_E() As String = {"Warn", "Trip"}

    ''' <summary>
    ''' Charging source: index 0 is the controller itself and index 1 is the ECU. "ECU" is the same
    ''' in every language.
    ''' </summary>
    Public ChargerSelect_C() As String = {"控制器", "ECU"}
    Public ChargerSelect_TW() As String = {"控制器", "ECU"}
    Public ChargerSelect_E() As String = {"Controller", "ECU"}

    ''' <summary>
    ''' Engine types, 40 entries. Each caption starts with a two-digit number equal to its
    ''' zero-based index, so index 25 reads "25 …". Index 0 is a non-electronically injected engine
    ''' and index 1 a general electronically injected one. Reserved slots (保留) at 12, 13, 18, 19,
    ''' 23, 24, 30, 31, 33, 38 and 39 hold their numbers open. Deleting one would shift every later
    ''' caption away from the number it prints.
    ''' </summary>
    Public EngineType_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX",
                "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 保留", "13 保留", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4",
                "18 保留", "19 保留", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 保留", "24 保留", "25 JOHN DEERE", "26 MTU-ADEC",
                "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 保留", "31 保留", "32 BOSCH", "33 保留",
                "34 GTSC1", "35 MTSC1", "36 YUCHAI-BOSCH", "37 WEICHAI-BOSCH", "38 保留", "39 保留"}

    ''' <summary>
    ''' Traditional version of the 40 engine types. Numbering and reserved slots are identical to
    ''' EngineType_C, so an index that is valid there is valid here.
    ''' </summary>
    Public EngineType_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX",
                "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 保留", "13 保留", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4",
                "18 保留", "19 保留", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 保留", "24 保留", "25 JOHN DEERE", "26 MTU-ADEC",
                "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 保留", "31 保留", "32 BOSCH", "33 保留",
                "34 GTSC1", "35 MTSC1", "36 YUCHAI-BOSCH", "37 WEICHAI-BOSCH", "38 保留", "39 保留"}

    ''' <summary>
    ''' English version of the engine list. "Reserved" replaces 保留, index 0 reads "Conventional
    ''' Engine" and index 1 "General J1939"; all other positions match the Chinese lists.
    ''' </summary>
    Public EngineType_E() As String = {"00 Conventional Engine", "01 General J1939", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX",
                            "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 Reserved", "13 Reserved", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4",
                            "18 Reserved", "19 Reserved", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 Reserved", "24 Reserved", "25 JOHN DEERE", "26 MTU-ADEC",
                            "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 Reserved", "31 Reserved", "32 BOSCH", "33 Reserved",
                            "34 GTSC1", "35 MTSC1", "36 YUCHAI-BOSCH", "37 WEICHAI-BOSCH", "38 Reserved", "39 Reserved"}

    ''' <summary>
    ''' Temperature sensor curves, 16 entries numbered 00–15 by index. Index 0 is not used, 1 is a
    ''' user resistance curve, 2 is a user current/voltage curve marked as custom-made, 3–10 are
    ''' named curves and 11–15 are reserved. Pressure_C and Level_C share the same first three
    ''' positions, so codes 0, 1 and 2 mean the same thing for all three sensor kinds.
    ''' </summary>
    Public Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义电流/电压曲线(需定制)", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD",
       "09 SGH", "10 SUZUKI", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}

    Public Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義電流/電壓曲綫(需定制)", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD",
       "09 SGH", "10 SUZUKI", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}

    ''' <summary>
    ''' English temperature curves. "(Customized)" at index 2 matches the Chinese 需定制 marking. The
    ''' prefixes 00–15 match the Chinese lists.
    ''' </summary>
    Public Temperature_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(Current/Voltage)(Customized)", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD",
       "09 SGH", "10 SUZUKI", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Pressure sensor curves, 16 entries. Indices 3 and 5 name the same curve family at 10 Bar and
    ''' 5 Bar. Index 6 is another 10 Bar curve. Indices 12 and 13 are 4–20 mA and 0–5 V inputs at 10
    ''' Bar, both marked as custom-made, and 14–15 are reserved. The named entries sit at different
    ''' positions than in the temperature list, so one code can mean a different curve in each
    ''' table.
    ''' </summary>
    Public Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义电流/电压曲线(需定制)", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD",
      "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 4-20mA 10Bar(需定制)", "13 0-5V 10Bar(需定制)", "14 保留", "15 保留"}

    Public Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義電流/電壓曲綫(需定制)", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD",
       "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 4-20mA 10Bar(需定制)", "13 0-5V 10Bar(需定制)", "14 保留", "15 保留"}

    ''' <summary>
    ''' English pressure curves, in the same positions as Pressure_C; "(Customized)" again marks
    ''' indices 2, 12 and 13.
    ''' </summary>
    Public Pressure_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(Current/Voltage)(Customized)", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD",
       "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 4-20mA 10Bar(Customized)", "13 0-5V 10Bar(Customized)", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Sensor output kinds: resistance (0), current (1) and voltage (2), each prefixed with its own
    ''' index. These are the kinds that entries 01 (resistance) and 02 (current/voltage) of the
    ''' curve tables refer to.
    ''' </summary>
    Public Sensor_Out_Type_C() As String = {"0 电阻型", "1 电流型", "2 电压型"}

    Public Sensor_Out_Type_TW() As String = {"0 電阻型", "1 電流型", "2 電壓型"}

    Public Sensor_Out_Type_E() As String = {"0 Resistance", "1 Current", "2 Voltage"}

    ''' <summary>
    ''' Level sensor curves, 16 entries. Only 3–5 are named; 6–15 are reserved. The first three
    ''' match the temperature and pressure lists.
    ''' </summary>
    Public Level_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义电流/电压曲线(需定制)", "03 SGD", "04 SGH",
        "05 SUZUKI", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留",
        "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}

    Public Level_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義電流/電壓曲綫(需定制)", "03 SGD", "04 SGH",
        "05 SUZUKI", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留",
        "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}

    ''' <summary>
    ''' English level curves. The same 16 positions hold "Not Used", two user-configured kinds,
    ''' three named curves and ten "Reserved" slots.
    ''' </summary>
    Public Level_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(Current/Voltage)(Customized)", "03 SGD", "04 SGH",
        "05 SUZUKI", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved",
        "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Sensor kind for a configurable sensor. 0 is not used, then temperature (1), pressure (2) and
    ''' level (3). Temperature, pressure, level is also the order of the sensor groups in the
    ''' EventShutDown and Alarm0 tables, where they appear as WT, OP and WL.
    ''' </summary>
    Public Sensor_Type_C() As String = {"0 不使用", "1 温度传感器", "2 压力传感器", "3 液位传感器"}
    Public Sensor_Type_TW() As String = {"0 不使用", "1 溫度傳感器", "2 壓力傳感器", "3 液位傳感器"}
    Public Sensor_Type_E() As String = {"0 Not Used", "1 Temperature Sensor", "2 Pressure Sensor", "3 Level Sensor"}

    ''' <summary>
    ''' Sensor actions: warn (0), shutdown (1) and none (2). The first two positions match
    ''' ActionType_C; index 2 is only in this table.
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无"}
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無"}
    Public Sensor_Action_E() As String = {"Warn", "Shutdown", "None"}

    ''' <summary>
    ''' Input polarity: active when closed (0) or active when open (1).
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}

    ''' <summary>
    ''' When an input is active: index 0 after the safety delay, 1 from the start of cranking, 2
    ''' always, 3 never. The field name is spelled InputRanage, and code elsewhere refers to it by
    ''' that spelling.
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    Public InputRanage_TW() As String = {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    Public InputRanage_E() As String = {"From Safety On", "From Crank", "Always", "Never"}

    ''' <summary>
    ''' High temperature shutdown behaviour: stop immediately (0) or stop after cooling down (1).
    ''' </summary>
    Public HighTempSD_Action_C() As String = {"立即停机", "散热停机"}
    Public HighTempSD_Action_TW() As String = {"立即停機", "散熱停機"}
    Public HighTempSD_Action_E() As String = {"Immediate Stop", "Cooling Down"}


    ''' <summary>
    ''' Eight input functions numbered 00–07 by index. Index 0 is unused and indices 3 and 7 are
    ''' reserved. Examples: 1 is high temperature alarm, 5 is cool-down stop on overtemperature and
    ''' 6 is remote start.
    ''' </summary>
    Public Input_20_C() As String = {"00 未使用", "01 温度高报警输入", "02 油压低报警输入", "03 保留", "04 外部停机报警输入", "05 温度过高时散热停机", "06 远程开机", "07 保留"}
    Public Input_20_TW() As String = {"00 未使用", "01 溫度高報警輸入", "02 油壓低報警輸入", "03 保留", "04 外部停機報警輸入", "05 溫度過高時散熱停機", "06 遠程開機", "07 保留"}
    ''' <summary>
    ''' English names for the same eight input functions. "WTH STOP by Cool" at index 5 matches
    ''' 温度过高时散热停机 in the Chinese list.
    ''' </summary>
    Public Input_20_E() As String = {"00 Not Used", "01 High Temp Alarm", "02 Low OP Alarm", "03 Reserved", "04 Shutdown Input", "05 WTH STOP by Cool", "06 Remote Start", "07 Reserved"}

    ''' <summary>
    ''' Eleven output functions numbered 00–10 by index. Index 0 is unused, 2 is energise-to-stop
    ''' control, 5 is generator close output and 10 is low level warning output. The prefix equals
    ''' the position, so adding an entry anywhere but the end renumbers the rest.
    ''' </summary>
    Public Output_N_C() As String = {"00 未使用", "01 公共报警输出", "02 得电停机控制", "03 怠速控制", "04 预热控制", "05 发电合闸输出", "06 高速输出", "07 正常运行输出", "08 超速输出", "09 电池电压低警告输出", "10 液位低警告输出"}
    Public Output_N_TW() As String = {"00 未使用", "01 公共報警輸出", "02 得電停機控制", "03 怠速控制", "04 預熱控制", "05 發電合閘輸出", "06 高速輸出", "07 正常運行輸出", "08 超速輸出", "09 電池電壓低警告輸出", "10 液位低警告輸出"}
    Public Output_N_E() As String = {"00 Not Used", "01 Common Alarm", "02 Energise to Stop", "03 Idle Control", "04 Preheat Control", "05 Gen Close Output", "06 High Speed Output", "07 Rated Speed Output", "08 Over Speed Output", "09 Battery Low Output", "10 Level Low Output"}

    ''' <summary>
    ''' Output contact kind: normally open (0) or normally closed (1). The English list shortens
    ''' these to "Open" and "Close".
    ''' </summary>
    Public OutputType_C() As String = {"常开输出", "常闭输出"}
    Public OutputType_TW() As String = {"常開輸出", "常閉輸出"}
    Public OutputType_E() As String = {"Open", "Close"}

    ''' <summary>
    ''' When an output closes: index 0 when the function is inactive, index 1 when it is active. The
    ''' English entries shorten this to "Invalid" and "Valid".
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    Public Av_TW() As String = {"無效時閉合", "有效時閉合"}
    Public Av_E() As String = {"Invalid", "Valid"}

    ''' <summary>
    ''' Load choice: off load (0) or on load (1). StartEvent uses the same off-then-on order in its
    ''' pairs at 3/4 and 7/8.
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}
#Region "7100日期定义"

    ''' <summary>
    ''' Repeat cycles: monthly (0), weekly (1), daily (2) and custom weekly (3). Cycle_Stop_C below
    ''' has only the first three, so indices 0–2 match in both tables and 3 is valid only here.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天", "自定义每周"}
    Public Cycle_TW() As String = {"每月", "每周", "每天", "自定義每周"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily", "Custom Weekly"}

    ''' <summary>
    ''' Three-entry cycle list with the same first three captions as Cycle_C. An index of 3 from the
    ''' four-entry list would fall outside this array.
    ''' </summary>
    Public Cycle_Stop_C() As String = {"每月", "每周", "每天"}
    Public Cycle_Stop_TW() As String = {"每月", "每周", "每天"}
    Public Cycle_Stop_E() As String = {"Monthly", "Weekly", "Daily"}

    ''' <summary>
    ''' Weekdays with Sunday at index 0 through Saturday at 6. This is the numbering of .NET
    ''' DayOfWeek, so a DayOfWeek converted to Integer indexes these arrays directly.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    ''' <summary>
    ''' Days of the month, 31 entries; day d is at index d − 1, so index 0 is "1号" and index 30 is
    ''' "31号".
    ''' </summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", "21号",
                    "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", "21號",
                    "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    ''' <summary>
    ''' English days written out as ordinals, including the irregular suffixes at 21st, 22nd, 23rd
    ''' and 31st, so no suffix rule is computed. As with the Chinese lists, day d is at index d − 1.
    ''' </summary>
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", "21st",
                    "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}

    ''' <summary>
    ''' Months with January at index 0, so month m is at m − 1. This group and TimeType below are
    ''' declared in C, E, TW order rather than C, TW, E; that has no effect, since each array is
    ''' reached by its own name.
    ''' </summary>
    Public Str_Month_C() As String = {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}
    Public Str_Month_E() As String = {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
    Public Str_Month_TW() As String = {"1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月"}

    ''' <summary>
    ''' Time basis: running time (0) or calendar date (1).
    ''' </summary>
    Public TimeType_C() As String = {"运行时间", "日期"}
    Public TimeType_E() As String = {"Running Time", "Date"}
    Public TimeType_TW() As String = {"運行時間", "日期"}
#End Region


    ''' <summary>
    ''' Maintenance action: warn (0) or shutdown (1). The captions are the same as ActionType_C.
    ''' </summary>
    Public Maintenance_Action_C() As String = {"警告", "报警停机"}
    Public Maintenance_Action_TW() As String = {"警告", "報警停機"}
    Public Maintenance_Action_E() As String = {"Warn", "Shutdown"}

    ''' <summary>
    ''' Two-entry load action list, warn (0) and shutdown (1). These are the first two positions of
    ''' Load_Action_C.
    ''' </summary>
    Public Load_Action1_C() As String = {"警告", "报警停机"}
    Public Load_Action1_TW() As String = {"警告", "報警停機"}
    Public Load_Action1_E() As String = {"Warn", "Shutdown"}

    ''' <summary>
    ''' Load actions: warn, shutdown, trip and stop (2) and trip without stopping (3). The first two
    ''' match Load_Action1_C and ActionType_C, so codes 0 and 1 read the same in all of them.
    ''' </summary>
    Public Load_Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机"}
    Public Load_Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機"}
    ''' <summary>
    ''' English load actions. "ELE Trip" at index 2 is trip and stop, and plain "Trip" at index 3 is
    ''' trip without stopping.
    ''' </summary>
    Public Load_Action_E() As String = {"Warn", "Shutdown", "ELE Trip", "Trip"}

    ''' <summary>
    ''' Five actions: the four of Load_Action_C in the same positions, plus indication at index 4.
    ''' Code 2 reads 跳闸停机 / "ELE Trip" in both tables; only Action_C can show code 4.
    ''' </summary>
    Public Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机", "指示"}
    Public Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機", "指示"}
    Public Action_E() As String = {"Warn", "Shutdown", "ELE Trip", "Trip", "Indication"}

    ''' <summary>
    ''' Role in a master/standby pair: index 0 is standby ("Obey" in English) and index 1 is master.
    ''' </summary>
    Public Master_Obey_C() As String = {"备机", "主机"}
    Public Master_Obey_TW() As String = {"備機", "主機"}
    Public Master_Obey_E() As String = {"Obey", "Master"}

    ''' <summary>
    ''' Message texts, one per info_Text member and in member order (82 strings, indexes 0–81).
    ''' Entry 12 joins two pieces with vbCrLf, so that message shows as two lines. Entries 15–17
    ''' have spaces between characters and at both ends, and those spaces are part of the text.
    ''' Entries 25 and 26 are short pieces rather than full sentences; entry 26 starts mid-phrase,
    ''' so it only reads correctly after other text. The literal spans several lines using both
    ''' explicit " _" and implicit continuation.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误",
                "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", _
                "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件不存在",
                "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", _
                "网络检测失败!", "跳闸不停机报警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", _
                "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", _
                 "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "请输入站点名称!", "是否恢复字库?", "只能通过USB连接写入", "被其它机器锁定中,是否解锁?", "读数据成功!", "写数据成功!", "请先读一次配置!", "检验失败", "请选择打印机"}


    ''' <summary>
    ''' Traditional messages in the same 82 positions as info_Text_C, with the same single vbCrLf in
    ''' entry 12, so info_Text indexes this array the same way.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤",
                "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", _
                "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件不存在",
                "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", _
                "網絡檢測失敗!", "跳閘不停機報警", "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", _
                "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", _
                 "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "請輸入站點名稱!", "是否恢復字庫?", "只能通過USB連接寫入", "被其它機器鎖定中,是否解鎖?", "讀數據成功!", "寫數據成功!", "請先讀一次配置!", "檢驗失敗", "請選擇打印機"}

    ''' <summary>
    ''' English messages in the same 82 positions. Line breaks fall in different places than in
    ''' Chinese: entry 12 has two vbCrLf, and entries 20, 54 and 71 have one each, so the English
    ''' text can take more lines. Entries 8 and 77 carry the same English text, so a message on
    ''' screen does not always tell which enum value produced it.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "An error occurs as the document is opened!", "Info", "Warn", "Error", _
                "Read configuration completed!", "Write configuration completed!", "COM Err", "COM OK", _
                "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING ", " SHUTDOWN ", " ELECTRICAL TRIP ", "About", "The options of the same hases already exist to input.", "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", _
                "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdown", "Trip and Stop", _
                "Network detect is failed!", " ELECTRICAL TRIP NOT SHUTDOWN", "Enter remarks(e.g. High Temperature Warn).", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", _
                "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", _
                "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Please input site name!", "Restore the character database or not?", "Only can be written in via USB connection.", "Locking by other devices,should unlock it?", "Read configuration completed!", "The data writes to complete!", "Read the configuration first!", "Check Failure", "Please select printer"}

    ''' <summary>
    ''' Shutdown alarm names, 64 entries. Indices 0–21 are general shutdowns and 22–23 are reserved.
    ''' From 24, sensors follow in groups of four: open circuit, high, low, reserved. Temperature
    ''' sensors 1–3 are at 24–35, pressure at 36–47 and level at 48–59, then 60–63 are reserved. So
    ''' index = 24 + 12 × kind (0 temp, 1 pressure, 2 level) + 4 × (sensor − 1) + condition (0 open,
    ''' 1 high, 2 low). Pressure sensor 2 low: 24 + 12 + 4 + 2 = 42, "传感器2油压低报警停机".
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
    ''' Traditional shutdown names in the same 64 positions, so the index formula above applies
    ''' unchanged.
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
    ''' English shutdown names. Sensor entries use WT (temperature), OP (oil pressure) and WL
    ''' (level) and end in "Halt". Index 42 is "Sensor2 OP Low Halt", as in the worked example for
    ''' EventShutDown_C.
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
    ''' Trip-and-stop event names, 64 entries. Indices 0–3 are over current, maintenance due,
    ''' reverse power and over power. Local input n is at 3 + n (inputs 1–12 at 4–15). Expansion
    ''' input module m, port p is at 16 + 4 × (m − 1) + (p − 1); module 3 port 2 gives 25. Index 32
    ''' is GSM communication failure. Communication failure of input module m is at 32 + m, of
    ''' output module m at 36 + m (1–10 at 37–46) and of display module m at 46 + m. Indices 51–63
    ''' are reserved.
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
    ''' English trip-and-stop names in the same positions. Expansion input modules appear as "EXP m
    ''' Input p", and module communication failures as "Input-Mod", "Output-Mod" and "Display-Mod".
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
    ''' Start and stop event names, 14 entries. Indices 1 and 2 are manual and automatic stop, and
    ''' the rest are start causes. Off-load and on-load variants sit in pairs at 3/4 (remote) and
    ''' 7/8 (scheduled). Index 12 is a master cycle start and 13 a standby cycle start.
    ''' </summary>
    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动停机", "远程不带载开机", "远程带载开机", "模拟市电异常开机", "市电异常开机",
                "调度不带载开机", "调度带载开机", "需求开机", "孤岛开机", "电池欠压开机", "主机循环开机", "备机循环开机"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動停機", "遠程不帶載開機", "遠程帶載開機", "模擬市電異常開機", "市電異常開機",
                "調度不帶載開機", "調度帶載開機", "需求開機", "孤島開機", "電池欠壓開機", "主機循環開機", "備機循環開機"}
    ''' <summary>
    ''' English start events in the same positions. Index 5 "Aux Mains Abnormal" matches 模拟市电异常开机
    ''' and index 9 "According To Demand" matches 需求开机.
    ''' </summary>
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Stop", "Remote Start Off Load", "Remote Start On Load", "Aux Mains Abnormal", "Mains Fail Start",
                "Scheduled Run Off Load", "Scheduled Run On Load", "According To Demand", "Island Start", "Battery Low Start", "Master Device Cycle To Start", "Slave Device Cycle To Start"}

    ''' <summary>
    ''' Shutdown names laid out for an index offset by 16. Entries 0–15 are empty, and entry 16
    ''' onward repeats EventShutDown_C entries 0–62, so position k here equals position k − 16
    ''' there. For example, emergency stop is at 16 and pressure sensor 2 low is at 42 + 16 = 58.
    ''' After the named block, which ends at 78 with three reserved entries, every remaining entry
    ''' is empty, so any index outside 16–78 yields an empty caption.
    ''' </summary>
    Public ShutDown0_C() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                "紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警", "发电过频报警停机", "发电欠频停机", "发电过压停机", "发电欠压停机",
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
                "保留", "保留", "保留",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Traditional version of the same layout: 16 empty entries, the names shifted by 16, then
    ''' empty entries to the end.
    ''' </summary>
    Public ShutDown0_TW() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                "緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警", "發電過頻報警停機", "發電欠頻停機", "發電過壓停機", "發電欠壓停機",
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
                "保留", "保留", "保留",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' English version of the same layout. Entry 16 is "Emergency Stop" and entry 58 is "Sensor2 OP
    ''' Low Halt".
    ''' </summary>
    Public ShutDown0_E() As String = {"", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                "Emergency Stop", "Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage",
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
                "Reserved", "Reserved", "Reserved",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' Warning names. Indices 0–23 are general warnings; for example, 9 is charge failure, 16 is
    ''' generator phase loss and 23 is switch transfer failure. From 24, sensors use the same
    ''' grouping as EventShutDown_C: index = 24 + 12 × kind + 4 × (sensor − 1) + condition. The
    ''' fourth slot of each group is empty rather than reserved. Pressure sensor 2 low is again 42.
    ''' The last sensor group has no fourth slot, so empty entries start at 59 and run to the end.
    ''' </summary>
    Public Alarm0_C() As String = {"发电超速警告", "发电欠速警告", "速度信号丢失警告", "发电过频警告", "发电欠频警告", "发电过压警告", "发电欠压警告", "发电过流警告",
                "停机失败警告", "充电失败警告", "电池过压警告", "电池欠压警告", "维护时间到警告", "逆功率警告", "过功率警告", "ECU警告",
                "发电缺相警告 ", "发电逆相序警告", "温度高警告ECU", "油压低报警ECU", "温度低警告ECU", "发电合闸警告", "油压高警告ECU", "开关转换失败",
                "传感器1温度开路警告", "传感器1温度高警告", "传感器1温度低警告", "",
                "传感器2温度开路警告", "传感器2温度高警告", "传感器2温度低警告", "",
                "传感器3温度开路警告", "传感器3温度高警告", "传感器3温度低警告", "",
                "传感器1油压开路警告", "传感器1油压高警告", "传感器1油压低警告", "",
                "传感器2油压开路警告", "传感器2油压高警告", "传感器2油压低警告", "",
                "传感器3油压开路警告", "传感器3油压高警告", "传感器3油压低警告", "",
                "传感器1液位开路警告", "传感器1液位高警告", "传感器1液位低警告", "",
                "传感器2液位开路警告", "传感器2液位高警告", "传感器2液位低警告", "",
                "传感器3液位开路警告", "传感器3液位高警告", "传感器3液位低警告",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", ""}
    ''' <summary>
    ''' Traditional warning names in the same positions as Alarm0_C, including the trailing space
    ''' kept in entry 16.
    ''' </summary>
    Public Alarm0_TW() As String = {"發電超速警告", "發電欠速警告", "速度信號丟失警告", "發電過頻警告", "發電欠頻警告", "發電過壓警告", "發電欠壓警告", "發電過流警告",
                "停機失敗警告", "充電失敗警告", "電池過壓警告", "電池欠壓警告", "維護時間到警告", "逆功率警告", "過功率警告", "ECU警告",
                "發電缺相警告 ", "發電逆相序警告", "溫度高警告ECU", "油壓低警告ECU", "溫度低警告ECU", "發電合閘警告", "油壓高警告ECU", "開關轉換失敗",
                "傳感器1溫度開路警告", "傳感器1溫度高警告", "傳感器1溫度低警告", "",
                "傳感器2溫度開路警告", "傳感器2溫度高警告", "傳感器2溫度低警告", "",
                "傳感器3溫度開路警告", "傳感器3溫度高警告", "傳感器3溫度低警告", "",
                "傳感器1油壓開路警告", "傳感器1油壓高警告", "傳感器1油壓低警告", "",
                "傳感器2油壓開路警告", "傳感器2油壓高警告", "傳感器2油壓低警告", "",
                "傳感器3油壓開路警告", "傳感器3油壓高警告", "傳感器3油壓低警告", "",
                "傳感器1液位開路警告", "傳感器1液位高警告", "傳感器1液位低警告", "",
                "傳感器2液位開路警告", "傳感器2液位高警告", "傳感器2液位低警告", "",
                "傳感器3液位開路警告", "傳感器3液位高警告", "傳感器3液位低警告",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", ""}
    ''' <summary>
    ''' English warning names in the same layout, using the WT, OP and WL sensor abbreviations.
    ''' Entries 10 and 16 are "Battery High Voltage " with a trailing space and "Gens Loss Of
    ''' Phase".
    ''' </summary>
    Public Alarm0_E() As String = {"Over Speed", "Under Speed", "Loss Of Speed", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", "Over Current",
                "Failed To Stop", "Charge Alt Fail", "Battery High Voltage ", "Battery Low Voltage", "Maintenance Over Time", "Reverse Power", "Over Power", "ECU Warn",
                "Gens Loss Of Phase", "Gens Reverse Phase", "WT High Warn ECU", "OP Low Warn ECU", "WT Low Warn ECU", "Gen ATS Close Warn", "OP High Warn ECU", "Switch Fail Warn",
                "Sensor1 WT Open Warn", "Sensor1 WT High Warn", "Sensor1 WT Low Warn", "",
                "Sensor2 WT Open Warn", "Sensor2 WT High Warn", "Sensor2 WT Low Warn", "",
                "Sensor3 WT Open Warn", "Sensor3 WT High Warn", "Sensor3 WT Low Warn", "",
                "Sensor1 OP Open Warn", "Sensor1 OP High Warn", "Sensor1 OP Low Warn", "",
                "Sensor2 OP Open Warn", "Sensor2 OP High Warn", "Sensor2 OP Low Warn", "",
                "Sensor3 OP Open Warn", "Sensor3 OP High Warn", "Sensor3 OP Low Warn", "",
                "Sensor1 WL Open Warn", "Sensor1 WL High Warn", "Sensor1 WL Low Warn", "",
                "Sensor2 WL Open Warn", "Sensor2 WL High Warn", "Sensor2 WL Low Warn", "",
                "Sensor3 WL Open Warn", "Sensor3 WL High Warn", "Sensor3 WL Low Warn",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "",
                "", "", ""}

    ''' <summary>
    ''' Eight warning captions, one per index from high temperature (0) to battery over voltage (7).
    ''' </summary>
    Public Alarm1_C() As String = {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", "充电失败警告", "电池欠压警告", "电池过压警告"}
    Public Alarm1_TW() As String = {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", "充電失敗警告", "電池欠壓警告", "電池過壓警告"}
    Public Alarm1_E() As String = {"High Temperature Warn", "Low Pressure Warn", "Gens Over Current Warn", "Failed to Stop Warn", "Fuel Level Warn", "Failed to Charge Warn", "Under Battery Warn", "Over Battery Warn"}

    ''' <summary>
    ''' Eight more warning captions, from input warning (0) to over power (7). Index 6 is charger
    ''' charging failure, which is separate from the charge failure in Alarm1_C at index 5.
    ''' </summary>
    Public Alarm2_C() As String = {"输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", "维护时间到警告", "充电器充电失败警告", "过功率警告"}
    Public Alarm2_TW() As String = {"輸入口警告", "速度信號丟失警告", "低冷却液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "維護時間到警告", "充電器充電失敗警告", "過功率警告"}
    Public Alarm2_E() As String = {"Input Warn", "Lost Speed Warn", "Coolant Level Warn", "Temp Sensor Open Warn", "Oil Sensor  Open Warn", "Maintenance Warn", "Failed to Charge IN", "Over Power Warn"}

    ''' <summary>
    ''' Eight generator condition captions. Index 0 is the normal state rather than a fault, 1–4 are
    ''' voltage and frequency deviations, 5 is over current, 6 is the inhibit-start period and 7 is
    ''' ECU warning.
    ''' </summary>
    Public Alarm3_C() As String = {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "定时不开机时间内", "ECU警告"}
    Public Alarm3_TW() As String = {"發電正常", "發電過壓", "發電欠壓", "發電過頻", "發電欠頻", "發電過流警告", "定時不開機時間內", "ECU警告"}
    Public Alarm3_E() As String = {"Gens Normal", "Gens Over Voltage", "Gens Under Voltage", "Gens Over Freq.", "Gens Under Freq.", "Gens Over Current Warn", "During Inhibit Start", "ECU Warn"}

    ''' <summary>
    ''' Trip-and-stop names in the same 64-position layout as EventTripandShutDown_C. Index 32 is
    ''' empty where that table has the GSM entry, and 51–63 are empty instead of reserved. Expansion
    ''' module 3 port 2 is again at 25.
    ''' </summary>
    Public Trip_C() As String = {"过流跳闸停机", "维护时间到跳闸停机", "逆功率跳闸停机", "过功率跳闸停机",
                "输入口1跳闸停机", "输入口2跳闸停机", "输入口3跳闸停机", "输入口4跳闸停机", "输入口5跳闸停机", "输入口6跳闸停机",
                "输入口7跳闸停机", "输入口8跳闸停机", "输入口9跳闸停机", "输入口10跳闸停机", "输入口11跳闸停机", "输入口12跳闸停机",
                "输入模块1口1跳闸停机", "输入模块1口2跳闸停机", "输入模块1口3跳闸停机", "输入模块1口4跳闸停机",
                "输入模块2口1跳闸停机", "输入模块2口2跳闸停机", "输入模块2口3跳闸停机", "输入模块2口4跳闸停机",
                "输入模块3口1跳闸停机", "输入模块3口2跳闸停机", "输入模块3口3跳闸停机", "输入模块3口4跳闸停机",
                "输入模块4口1跳闸停机", "输入模块4口2跳闸停机", "输入模块4口3跳闸停机", "输入模块4口4跳闸停机",
                "", "输入1通信失败跳闸停机", "输入2通信失败跳闸停机", "输入3通信失败跳闸停机", "输入4通信失败跳闸停机",
                "输出1通信失败跳闸停机", "输出2通信失败跳闸停机", "输出3通信失败跳闸停机", "输出4通信失败跳闸停机", "输出5通信失败跳闸停机",
                "输出6通信失败跳闸停机", "输出7通信失败跳闸停机", "输出8通信失败跳闸停机", "输出9通信失败跳闸停机", "输出10通信失败跳闸停机",
                "显示1通信失败跳闸停机", "显示2通信失败跳闸停机", "显示3通信失败跳闸停机", "显示4通信失败跳闸停机",
                "", "", "", "", "", "", "", "", "", "",
                "", "", ""}
    Public Trip_TW() As String = {"過流跳閘停機", "維護時間到跳閘停機", "逆功率跳閘停機", "過功率跳閘停機",
                "輸入口1跳閘停機", "輸入口2跳閘停機", "輸入口3跳閘停機", "輸入口4跳閘停機", "輸入口5跳閘停機", "輸入口6跳閘停機",
                "輸入口7跳閘停機", "輸入口8跳閘停機", "輸入口9跳閘停機", "輸入口10跳閘停機", "輸入口11跳閘停機", "輸入口12跳閘停機",
                "輸入模塊1口1跳閘停機", "輸入模塊1口2跳閘停機", "輸入模塊1口3跳閘停機", "輸入模塊1口4跳閘停機",
                "輸入模塊2口1跳閘停機", "輸入模塊2口2跳閘停機", "輸入模塊2口3跳閘停機", "輸入模塊2口4跳閘停機",
                "輸入模塊3口1跳閘停機", "輸入模塊3口2跳閘停機", "輸入模塊3口3跳閘停機", "輸入模塊3口4跳閘停機",
                "輸入模塊4口1跳閘停機", "輸入模塊4口2跳閘停機", "輸入模塊4口3跳閘停機", "輸入模塊4口4跳閘停機",
                "", "輸入1通信失敗跳閘停機", "輸入2通信失敗跳閘停機", "輸入3通信失敗跳閘停機", "輸入4通信失敗跳閘停機",
                "輸出1通信失敗跳閘停機", "輸出2通信失敗跳閘停機", "輸出3通信失敗跳閘停機", "輸出4通信失敗跳閘停機", "輸出5通信失敗跳閘停機",
                "輸出6通信失敗跳閘停機", "輸出7通信失敗跳閘停機", "輸出8通信失敗跳閘停機", "輸出9通信失敗跳閘停機", "輸出10通信失敗跳閘停機",
                "顯示1通信失敗跳閘停機", "顯示2通信失敗跳閘停機", "顯示3通信失敗跳閘停機", "顯示4通信失敗跳閘停機",
                "", "", "", "", "", "", "", "", "", "",
                "", "", ""}
    Public Trip_E() As String = {"Over Current", "Maintenance Over Time", "Reverse Power", "Over Power",
                "Input 1 ELE Trip", "Input 2 ELE Trip", "Input 3 ELE Trip", "Input 4 ELE Trip", "Input 5 ELE Trip", "Input 6 ELE Trip",
                "Input 7 ELE Trip", "Input 8 ELE Trip", "Input 9 ELE Trip", "Input 10 ELE Trip", "Input 11 ELE Trip", "Input 12 ELE Trip",
                "EXP 1 Input 1 ELE Trip", "EXP 1 Input 2 ELE Trip", "EXP 1 Input 3 ELE Trip", "EXP 1 Input 4 ELE Trip",
                "EXP 2 Input 1 ELE Trip", "EXP 2 Input 2 ELE Trip", "EXP 2 Input 3 ELE Trip", "EXP 2 Input 4 ELE Trip",
                "EXP 3 Input 1 ELE Trip", "EXP 3 Input 2 ELE Trip", "EXP 3 Input 3 ELE Trip", "EXP 3 Input 4 ELE Trip",
                "EXP 4 Input 1 ELE Trip", "EXP 4 Input 2 ELE Trip", "EXP 4 Input 3 ELE Trip", "EXP 4 Input 4 ELE Trip",
                "", "Input-Mod 1 Com Fail", "Input-Mod 2 Com Fail", "Input-Mod 3 Com Fail", "Input-Mod 4 Com Fail",
                "Output-Mod 1 Com Fail", "Output-Mod 2 Com Fail", "Output-Mod 3 Com Fail", "Output-Mod 4 Com Fail", "Output-Mod 5 Com Fail",
                "Output-Mod 6 Com Fail", "Output-Mod 7 Com Fail", "Output-Mod 8 Com Fail", "Output-Mod 9 Com Fail", "Output-Mod 10 Com Fail",
                "Display-Mod 1 Com Fail", "Display-Mod 2 Com Fail", "Display-Mod 3 Com Fail", "Display-Mod 4 Com Fail",
                "", "", "", "", "", "", "", "", "", "",
                "", "", ""}

    ''' <summary>
    ''' Trip-without-stop names in the same layout as Trip_C for indices 0–50: local input n at 3 +
    ''' n, expansion ports from 16 and module communication failures from 33, with 32 empty. Indices
    ''' 51–53 add mains breaker failure, generator breaker failure and synchronisation failure, and
    ''' 54–63 are empty. Indices 2 and 3 read only reverse power and over power, without the
    ''' trip-without-stop wording.
    ''' </summary>
    Public Brake_C() As String = {"过流跳闸不停机", "维护时间到跳闸不停机", "逆功率", "过功率",
                "输入口1跳闸不停机", "输入口2跳闸不停机", "输入口3跳闸不停机", "输入口4跳闸不停机", "输入口5跳闸不停机", "输入口6跳闸不停机",
                "输入口7跳闸不停机", "输入口8跳闸不停机", "输入口9跳闸不停机", "输入口10跳闸不停机", "输入口11跳闸不停机", "输入口12跳闸不停机",
                "输入模块1输入口1跳闸", "输入模块1输入口2跳闸", "输入模块1输入口3跳闸", "输入模块1输入口4跳闸",
                "输入模块2输入口1跳闸", "输入模块2输入口2跳闸", "输入模块2输入口3跳闸", "输入模块2输入口4跳闸",
                "输入模块3输入口1跳闸", "输入模块3输入口2跳闸", "输入模块3输入口3跳闸", "输入模块3输入口4跳闸",
                "输入模块4输入口1跳闸", "输入模块4输入口2跳闸", "输入模块4输入口3跳闸", "输入模块4输入口4跳闸",
                "", "扩展输入模块1通信失败跳闸", "扩展输入模块2通信失败跳闸", "扩展输入模块3通信失败跳闸", "扩展输入模块4通信失败跳闸",
                "扩展输出模块1通信失败跳闸", "扩展输出模块2通信失败跳闸", "扩展输出模块3通信失败跳闸", "扩展输出模块4通信失败跳闸", "扩展输出模块5通信失败跳闸",
                "扩展输出模块6通信失败跳闸", "扩展输出模块7通信失败跳闸", "扩展输出模块8通信失败跳闸", "扩展输出模块9通信失败跳闸", "扩展输出模块10通信失败跳闸",
                "扩展显示模块1通信失败跳闸", "扩展显示模块2通信失败跳闸", "扩展显示模块3通信失败跳闸", "扩展显示模块4通信失败跳闸",
                "市电开关失败", "发电开关失败", "同步失败跳闸不停机",
                "", "", "", "", "", "", "", "", "", ""}
    Public Brake_TW() As String = {"過流跳閘不停機", "維護時間到跳閘不停機", "逆功率", "過功率",
                "輸入口1跳閘不停機", "輸入口2跳閘不停機", "輸入口3跳閘不停機", "輸入口4跳閘不停機", "輸入口5跳閘不停機", "輸入口6跳閘不停機",
                "輸入口7跳閘不停機", "輸入口8跳閘不停機", "輸入口9跳閘不停機", "輸入口10跳閘不停機", "輸入口11跳閘不停機", "輸入口12跳閘不停機",
                "輸入模塊1輸入口1跳閘", "輸入模塊1輸入口2跳閘", "輸入模塊1輸入口3跳閘", "輸入模塊1輸入口4跳閘",
                "輸入模塊2輸入口1跳閘", "輸入模塊2輸入口2跳閘", "輸入模塊2輸入口3跳閘", "輸入模塊2輸入口4跳閘",
                "輸入模塊3輸入口1跳閘", "輸入模塊3輸入口2跳閘", "輸入模塊3輸入口3跳閘", "輸入模塊3輸入口4跳閘",
                "輸入模塊4輸入口1跳閘", "輸入模塊4輸入口2跳閘", "輸入模塊4輸入口3跳閘", "輸入模塊4輸入口4跳閘",
                "", "擴展輸入模塊1通信失敗跳閘", "擴展輸入模塊2通信失敗跳閘", "擴展輸入模塊3通信失敗跳閘", "擴展輸入模塊4通信失敗跳閘",
                "擴展輸出模塊1通信失敗跳閘", "擴展輸出模塊2通信失敗跳閘", "擴展輸出模塊3通信失敗跳閘", "擴展輸出模塊4通信失敗跳閘", "擴展輸出模塊5通信失敗跳閘",
                "擴展輸出模塊6通信失敗跳閘", "擴展輸出模塊7通信失敗跳閘", "擴展輸出模塊8通信失敗跳閘", "擴展輸出模塊9通信失敗跳閘", "擴展輸出模塊10通信失敗跳閘",
                "擴展顯示模塊1通信失敗跳閘", "擴展顯示模塊2通信失敗跳閘", "擴展顯示模塊3通信失敗跳閘", "擴展顯示模塊4通信失敗跳閘",
                "市電開關失敗", "發電開關失敗", "同步失敗跳閘不停機",
                "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' English trip-without-stop names. Entries say "Trip" or "Com Trip" rather than "ELE Trip",
    ''' and 51–53 are "Mains Breaker Fail", "Gen Breaker Fail" and "Fail to Sync".
    ''' </summary>
    Public Brake_E() As String = {"Over Current", "Maintenance Over Time", "Reverse Power", "Over Power",
                "Input 1 Trip", "Input 2 Trip", "Input 3 Trip", "Input 4 Trip", "Input 5 Trip", "Input 6 Trip",
                "Input 7 Trip", "Input 8 Trip", "Input 9 Trip", "Input 10 Trip", "Input 11 Trip", "Input 12 Trip",
                "EXP 1 Input 1 Trip", "EXP 1 Input 2 Trip", "EXP 1 Input 3 Trip", "EXP 1 Input 4 Trip",
                "EXP 2 Input 1 Trip", "EXP 2 Input 2 Trip", "EXP 2 Input 3 Trip", "EXP 2 Input 4 Trip",
                "EXP 3 Input 1 Trip", "EXP 3 Input 2 Trip", "EXP 3 Input 3 Trip", "EXP 3 Input 4 Trip",
                "EXP 4 Input 1 Trip", "EXP 4 Input 2 Trip", "EXP 4 Input 3 Trip", "EXP 4 Input 4 Trip",
                "", "Input-Mod 1 Com Trip", "Input-Mod 2 Com Trip", "Input-Mod 3 Com Trip", "Input-Mod 4 Com Trip",
                "Output-Mod 1 Com Trip", "Output-Mod 2 Com Trip", "Output-Mod 3 Com Trip", "Output-Mod 4 Com Trip", "Output-Mod 5 Com Trip",
                "Output-Mod 6 Com Trip", "Output-Mod 7 Com Trip", "Output-Mod 8 Com Trip", "Output-Mod 9 Com Trip", "Output-Mod 10 Com Trip",
                "Display-Mod 1 Com Trip", "Display-Mod 2 Com Trip", "Display-Mod 3 Com Trip", "Display-Mod 4 Com Trip",
                "Mains Breaker Fail", "Gen Breaker Fail", "Fail to Sync",
                "", "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' Indication names, 64 entries. Indices 0–15 cover generator and system states, with 5 left
    ''' empty. Indices 16–25 are empty. Positions 26–28 are alternative configurations 1–3, 29 is
    ''' reserved, and 30 and 31 are reverse power and over power. Local input n is at 31 + n (inputs
    ''' 1–12 at 32–43), and 44–47 are empty. Positions 48–55 are mains and generator states.
    ''' Expansion input module 3 port p is at 55 + p and module 4 port p at 59 + p; module 4 port 4
    ''' gives 63.
    ''' </summary>
    Public Reminder_C() As String = {"禁止报警停机指示", "维护时间到指示", "在不开机时间内", "发电机正常运行指示", "发电机停机指示", "", "发电带载指示", "系统在自动模式指示",
                "系统不在自动模式指示", "发电正常", "发电合闸", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流",
                "", "", "", "", "", "", "", "", "", "",
                "选择配置1有效", "选择配置2有效", "选择配置3有效", "保留", "逆功率", "过功率指示",
                "输入口1指示", "输入口2指示", "输入口3指示", "输入口4指示", "输入口5指示", "输入口6指示",
                "输入口7指示", "输入口8指示", "输入口9指示", "输入口10指示", "输入口11指示", "输入口12指示",
                "", "", "", "",
                "市电正常", "市电异常", "发电机开机", "发电机停机", "市电带载", "发电带载", "系统在自动模式", "系统不在自动模式",
                "输入模块3输入口1指示", "输入模块3输入口2指示", "输入模块3输入口3指示", "输入模块3输入口4指示",
                "输入模块4输入口1指示", "输入模块4输入口2指示", "输入模块4输入口3指示", "输入模块4输入口4指示"}
    Public Reminder_TW() As String = {"禁止報警停機指示", "維護時間到指示", "在不開機時間內", "發電機正常運行指示", "發電機停機指示", "", "發電機帶載指示", "系統在自動模式",
                "系統不在自動模式", "發電正常", "發電合閘", "發電過壓", "發電欠壓", "發電過頻", "發電欠頻", "發電過流",
                "", "", "", "", "", "", "", "", "", "",
                "選擇配置1有效", "選擇配置2有效", "選擇配置3有效", "保留", "逆功率", "過功率指示",
                "輸入口1指示", "輸入口2指示", "輸入口3指示", "輸入口4指示", "輸入口5指示", "輸入口6指示",
                "輸入口7指示", "輸入口8指示", "輸入口9指示", "輸入口10指示", "輸入口11指示", "輸入口12指示",
                "", "", "", "",
                "市電正常", "市電異常", "發電機開機", "發電機停機", "市電帶載", "發電帶載", "系統在自動模式", "系統不在自動模式",
                "輸入模塊3輸入口1指示", "輸入模塊3輸入口2指示", "輸入模塊3輸入口3指示", "輸入模塊3輸入口4指示",
                "輸入模塊4輸入口1指示", "輸入模塊4輸入口2指示", "輸入模塊4輸入口3指示", "輸入模塊4輸入口4指示"}
    ''' <summary>
    ''' English indication names in the same positions. Local inputs read "Aux Input n Active" and
    ''' expansion ports "EXP m Input p Active"; entry 55 "Not At Auto Mode " keeps a trailing space.
    ''' </summary>
    Public Reminder_E() As String = {"Inhibit Alarm Stop", "Maintenance Over Time", "During Inhibit Start", "Gens Normal Running", "Gens Stop", "", "Gens On Load", "At Auto Mode",
                "Not At Auto Mode", "Gens Normal", "Gens Close", "Gens Over Voltage", "Gens Under Voltage", "Gens Over Freq.", "Gens Under Freq.", "Gens Over Current",
                "", "", "", "", "", "", "", "", "", "",
                "Alternative Config1", "Alternative Config2", "Alternative Config3", "Reserved", "Reverse Power", "Over Power",
                "Aux Input 1 Active", "Aux Input 2 Active", "Aux Input 3 Active", "Aux Input 4 Active", "Aux Input 5 Active", "Aux Input 6 Active",
                "Aux Input 7 Active", "Aux Input 8 Active", "Aux Input 9 Active", "Aux Input 10 Active", "Aux Input 11 Active", "Aux Input 12 Active",
                "", "", "", "",
                "Mains OK", "Mains Abnormal", "Gens Running", "Gens Stop", "Mains Breaker Closed", "Gens Breaker Closed", "At Auto Mode", "Not At Auto Mode ",
                "EXP 3 Input 1 Active", "EXP 3 Input 2 Active", "EXP 3 Input 3 Active", "EXP 3 Input 4 Active",
                "EXP 4 Input 1 Active", "EXP 4 Input 2 Active", "EXP 4 Input 3 Active", "EXP 4 Input 4 Active"}

    ''' <summary>
    ''' Generator sequence states, 15 entries, ordered through a start (preheat, fuel, cranking,
    ''' safety delay, idle, warm-up), running states (8 waiting for load, 9 normal running) and stop
    ''' (cooling, idle, energise-to-stop, waiting to stop, 14 failed to stop).
    ''' </summary>
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时",
                "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時",
                "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up",
                "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}

    ''' <summary>
    ''' Two plain number strings with no per-language versions, so the same captions show in every
    ''' language.
    ''' </summary>
    Public StopIndex() As String = {"1", "2"}
    ''' <summary>
    ''' Engine states, 16 entries. The first 15 are in the same order as GensStatus_C with shorter
    ''' wording, and index 15 adds a post-stop delay. A value of 15 is valid here but falls outside
    ''' the GensStatus arrays.
    ''' </summary>
    Public EngState7100_C() As String = {"待机", "预热延时", "燃油输出", "起动延时", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后延时"}
    Public EngState7100_TW() As String = {"待機", "預熱延時", "燃油輸出", "起動延時", "起動間隔", "安全延時", "開機怠速", "高速暖機", "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後延時"}
    Public EngState7100_E() As String = {"Generator At Rest", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On ", "Start Idle", "Warming Up", "Waiting For Load", "Normal Running", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", "Failed To Stop", "After Stop"}


    ''' <summary>
    ''' Transfer switch states, 11 entries, from load off (0) through the closed, delay and waiting
    ''' states to 10, switching completed.
    ''' </summary>
    Public ATSState7100_C() As String = {"负载断开", "市电合闸", "发电合闸", "分闸延时", "开关转换延时", "市电合闸延时", "发电合闸延时", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
    Public ATSState7100_TW() As String = {"負載斷開", "市電合閘", "發電合閘", "分閘延時", "開關轉換延時", "市電合閘延時", "發電合閘延時", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
    Public ATSState7100_E() As String = {"Load Off", "Mains Breaker Closed", "Gens Breaker Closed", "Breaker Opening", "Transfer Rest", "Mains Closing ", "Gens Closing", "Wait For Breaker Open", "Wait Gens Close", "Wait Mains Close", "Switch OK"}

    ''' <summary>
    ''' Transfer switch states with synchronising and parallel stages, 15 entries. Only index 0
    ''' (load off) means the same as in ATSState7100_C; for example, 1 is generator synchronising
    ''' here but mains closed there. A state value must therefore be shown with the table that
    ''' matches its source.
    ''' </summary>
    Public ATSState7220S_C() As String = {"负载断开", "发电正在同步", "发电合闸延时", "等待发电合闸", "发电带载", "发电分闸延时", "等待发电分闸", "并联延时", "市电正在同步", "市电合闸延时", "等待市电合闸", "市电带载", "市电分闸延时", "等待市电分闸", "开关转换延时"}
    Public ATSState7220S_TW() As String = {"負載斷開", "發電正在同步", "發電合閘延時", "等待發電合閘", "發電帶載", "發電分閘延時", "等待發電分閘", "並聯延時", "市電正在同步", "市電合閘延時", "等待市電合閘", "市電帶載", "市電分閘延時", "等待市電分閘", "開關轉換延時"}
    Public ATSState7220S_E() As String = {"Load Off", "Gen Synchronizing", "Gens Closing", "Wait Gens Close", "Gen Closed", "Opening Gen", "Wait for Gen Opened", "Parallel Delay", "Mains Synchronizing", "Mains Closing", "Wait Mains Close", "Mains Closed", "Opening Mains", "Wait for Mains Opened", "Transfer Rest"}

    ''' <summary>
    ''' Remote command state: none (0), start delay (1) or stop delay (2).
    ''' </summary>
    Public RemoteState7100_C() As String = {"无", "开机延时", "停机延时"}
    Public RemoteState7100_TW() As String = {"無", "開機延時", "停機延時"}
    Public RemoteState7100_E() As String = {"Invalid", "Start Delay", "Return Delay"}

    ''' <summary>
    ''' Mains states with the steady state at even indices and its delay just after it: 0 normal, 1
    ''' normal delay, 2 abnormal, 3 abnormal delay.
    ''' </summary>
    Public MainsState7100_C() As String = {"市电正常", "市电正常延时", "市电异常", "市电异常延时"}
    Public MainsState7100_TW() As String = {"市電正常", "市電正常延時", "市電異常", "市電異常延時"}
    Public MainsState7100_E() As String = {"Mains OK", "Normal Delay", "Mains Abnormal", "Abnormal Delay"}
    ''' <summary>
    ''' Measured values for display, 23 entries. Mains phase voltages, line voltages and frequency
    ''' are at 0–6, and the generator values follow at 7–13 in the same order, so a generator item
    ''' is the mains item + 7; UBC is 4 for mains and 11 for the generator. Currents A–C are at
    ''' 14–16, then temperature, pressure, fuel level, speed and battery voltage at 17–21, and
    ''' active power at 22.
    ''' </summary>
    Public Display_Item_C() As String = {"市电UA", "市电UB", "市电UC", "市电UAB", "市电UBC", "市电UCA", "市电频率", "发电UA", "发电UB", "发电UC", "发电UAB", "发电UBC", "发电UCA", "发电频率", "A相电流", "B相电流", "C相电流", "水温", "油压", "燃油位", "转速", "电池电压", "有功功率"}
    Public Display_Item_TW() As String = {"市電UA", "市電UB", "市電UC", "市電UAB", "市電UBC", "市電UCA", "市電頻率", "發電UA", "發電UB", "發電UC", "發電UAB", "發電UBC", "發電UCA", "發電頻率", "A相電流", "B相電流", "C相電流", "水溫", "油壓", "燃油位", "轉速", "電池電壓", "有功功率"}
    Public Display_Item_E() As String = {"Mains UA", "Mains UB", "Mains UC", "Mains UAB", "Mains UBC", "Mains UCA", "Mains Frequency", "Gen UA", "Gen UB", "Gen UC", "Gen UAB", "Gen UBC", "Gen UCA", "Gen Frequency", "Current A", "Current B", "Current C", "Temperature", "Pressure", "Fuel Level", "Engine Speed", "Battery Voltage", "Active Power"}

    ''' <summary>
    ''' Home page layout: four parameters (0) or eight parameters (1).
    ''' </summary>
    Public Home_Display_Item_C() As String = {"4参数", "8参数"}
    Public Home_Display_Item_TW() As String = {"4參數", "8參數"}
    Public Home_Display_Item_E() As String = {"4 Parameter", "8 Parameter"}

End Module
