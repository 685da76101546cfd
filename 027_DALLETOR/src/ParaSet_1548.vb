''' <summary>
''' Supplies the program's fixed user-facing text as public module-level string arrays plus one
''' enum, with no methods. Almost every table is a triple of parallel arrays with the suffixes _C
''' (simplified Chinese), _TW (traditional Chinese) and _E (English) that share one upper bound, so
''' one numeric code selects the same meaning in each language. The tables cover setting choices,
''' programmable input and output functions, sensor curve types, engine states, message-box texts,
''' and warning and shutdown causes. Module members can be reached from anywhere in the project
''' without qualification. The arrays are filled before any member is first read and stay mutable,
''' so an element assigned anywhere is seen by every reader.
''' </summary>
Module ParaSet_1548
    ''' <summary>
    ''' Names each entry of info_Text_C, info_Text_TW and info_Text_E by position. The members run
    ''' from 0 to 86 without gaps, which matches the 87 entries in each array. For example, 未连接 has
    ''' the value 10, and entry 10 is 通讯故障 in info_Text_C and COM Err in info_Text_E. Member names
    ''' are short forms of the text: 新建 (34) selects the confirmation for creating a new module.
    ''' Inserting or removing a member shifts every later value, so the same position must change in
    ''' all three arrays.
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
        密码错误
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
        文件保存失败
        重置为BCU内置限流数据
        置顶
        取消置顶
        继续
        暂停
        开始
        辅助线
        取消辅助线
        回放
        成功
        选择正确的路径
        请先打开CAN
        确认升级
    End Enum
    ''' <summary>
    ''' In every declaration here, New String(n) sets upper bound n and creates n + 1 elements, and
    ''' the initializer must list exactly n + 1 strings or the project does not compile. Adding a
    ''' choice therefore means raising the bound in all three language arrays together. This pair
    ''' holds choices 0 and 1, and Type_C and Type_TW contain identical characters.
    ''' </summary>
    Public Type_C() As String = New String(1) {"BCU控制模式", "BMU自主均衡"}
    Public Type_TW() As String = New String(1) {"BCU控制模式", "BMU自主均衡"}
    Public Type_E() As String = New String(1) {"BCU Control Mode", "BMU Auto Balanced"}
    ''' <summary>
    ''' Three battery states indexed 0 to 2: static, charge and discharge, in the order the English
    ''' array gives them.
    ''' </summary>
    Public Battery_Status_C() As String = New String(2) {"静止", "充电", "放电"}
    Public Battery_Status_TW() As String = New String(2) {"靜止", "充電", "放電"}
    Public Battery_Status_E() As String = New String(2) {"Static", "Charge", "Discharge"}
    ''' <summary>
    ''' Two-way switch state. Index 0 is open (disconnect) and index 1 is closed (connect) in every
    ''' language.
    ''' </summary>
    Public Control_C() As String = New String(1) {"断开", "闭合"}
    Public Control_TW() As String = New String(1) {"斷開", "閉合"}
    Public Control_E() As String = New String(1) {"Disconnect", "Connect"}
    ''' <summary>
    ''' Start-method choices. Index 0 disables the feature, 1 names a starter, and 2 names a
    ''' reverse-drag motor start, as the English text spells out.
    ''' </summary>
    Public Start_C() As String = New String(2) {"不使能", "起动机起动", "反拖电机起动"}
    Public Start_TW() As String = New String(2) {"不使能", "起動機起動", "反拖電機起動"}
    Public Start_E() As String = New String(2) {"Not Used", "Starter Activate", "Anti-tow Motor Start"}
    ''' <summary>
    ''' Fault reaction levels: 0 none, 1 warning, 2 shutdown. These are the same strings used for
    ''' the warning and stop wording in the alarm tables below.
    ''' </summary>
    Public Action_C() As String = New String(2) {"无", "警告", "停机"}
    Public Action_TW() As String = New String(2) {"無", "警告", "停機"}
    Public Action_E() As String = New String(2) {"None", "Alarm", "ShutDown"}
    ''' <summary>
    ''' Holds the same three reaction texts as the Action arrays, but as separate arrays. Editing
    ''' one set does not change the other.
    ''' </summary>
    Public Action1_C() As String = New String(2) {"无", "警告", "停机"}
    Public Action1_TW() As String = New String(2) {"無", "警告", "停機"}
    Public Action1_E() As String = New String(2) {"None", "Alarm", "ShutDown"}
    ''' <summary>
    ''' Five control targets indexed 0 to 4: speed, torque, voltage, current and power. The Mode
    ''' arrays repeat this list shifted by one place.
    ''' </summary>
    Public Contrl_C() As String = New String(4) {"目标转速", "目标转矩", "目标电压", "目标电流", "目标功率"}
    Public Contrl_TW() As String = New String(4) {"目標轉速", "目標轉矩", "目標電壓", "目標電流", "目標功率"}
    Public Contrl_E() As String = New String(4) {"Target Speed", "Target Torque", "Target Voltage", "Target Current", "Target Power"}
    ''' <summary>
    ''' Input polarity. Index 0 means the input is active when closed, and index 1 means it is
    ''' active when open.
    ''' </summary>
    Public InputAv_C() As String = New String(1) {"闭合有效", "断开有效"}
    Public InputAv_TW() As String = New String(1) {"閉合有效", "斷開有效"}
    Public InputAv_E() As String = New String(1) {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' Output contact type. Index 0 is normally open and 1 is normally closed. The English array
    ''' shortens these to Open and Close.
    ''' </summary>
    Public OutputType_C() As String = New String(1) {"常开输出", "常闭输出"}
    Public OutputType_TW() As String = New String(1) {"常開輸出", "常閉輸出"}
    Public OutputType_E() As String = New String(1) {"Open", "Close"}
    ''' <summary>
    ''' Sensor role per channel: 0 unused, 1 temperature, 2 pressure, 3 level. Four entries, upper
    ''' bound 3.
    ''' </summary>
    Public Sensor_Type_C() As String = New String(3) {"不使用", "温度传感器", "压力传感器", "液位传感器"}
    Public Sensor_Type_TW() As String = New String(3) {"不使用", "溫度傳感器", "壓力傳感器", "液位傳感器"}
    Public Sensor_Type_E() As String = New String(3) {"None", "Temperature Sensor", "Pressure Sensor", "Level Sensor"}
    ''' <summary>
    ''' Sixteen engine states indexed 0 to 15, listed from rest through pre-heat, cranking, warm-up
    ''' and normal running to cool-down and the stop sequence. For example, EngState_E(9) is Normal
    ''' Running and EngState_E(14) is Failed To Stop.
    ''' </summary>
    Public EngState_C() As String = New String(15) {"待机", "预热延时", "燃油输出", "起动延时", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后延时"}
    Public EngState_TW() As String = New String(15) {"待機", "預熱延時", "燃油輸出", "起動延時", "起動間隔", "安全延時", "開機怠速", "高速暖機", "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後延時"}
    Public EngState_E() As String = New String(15) {"At Rest", "Pre-heating", "Fuel On", "Cranking", "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Waiting for Load", "Normal Running", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", "Failed To Stop", "After Stop"}
    ''' <summary>
    ''' Remote start/stop timer state. Index 0 means no timer, 1 is the start delay, and 2 is the
    ''' stop delay (English: Return Delay).
    ''' </summary>
    Public RemoteState_C() As String = New String(2) {"无", "开机延时", "停机延时"}
    Public RemoteState_TW() As String = New String(2) {"無", "開機延時", "停機延時"}
    Public RemoteState_E() As String = New String(2) {"Invalid", "Start Delay", "Return Delay"}
    ''' <summary>
    ''' Seven plottable channel names indexed 0 to 6: speed, D and Q axis voltage and current, bus
    ''' current, and power.
    ''' </summary>
    Public Cuve_C() As String = New String(6) {"转速", "D轴电压", "D轴电流", "Q轴电压", "Q轴电流", "母排电流", "功率"}
    Public Cuve_TW() As String = New String(6) {"轉速", "D軸電壓", "D軸電流", "Q軸電壓", "Q軸電流", "母排電流", "功率"}
    Public Cuve_E() As String = New String(6) {"Speed", "D Volt", "D Current", "Q Volt", "Q Current", "Bus Current", "Power"}
    ''' <summary>
    ''' A second, three-entry channel list: 0 sensor angle, 1 phase A current, 2 phase C current.
    ''' </summary>
    Public Cuve2_C() As String = New String(2) {"传感器角度", "A相电流", "C相电流"}
    Public Cuve2_TW() As String = New String(2) {"傳感器角度", "A相電流", "C相電流"}
    Public Cuve2_E() As String = New String(2) {"Sensor Angle", "Current A", "Current C"}
    ''' <summary>
    ''' Position sensor type. Index 0 is not used and index 1 is a resolver.
    ''' </summary>
    Public BMQType_C() As String = New String(1) {"不使用", "旋变"}
    Public BMQType_TW() As String = New String(1) {"不使用", "旋變"}
    Public BMQType_E() As String = New String(1) {"Not Used", "Resolver"}
    ''' <summary>
    ''' Five entries, and only index 0 carries a real setting (10k). Indexes 1 to 4 are reserved
    ''' placeholders that keep the list length at five.
    ''' </summary>
    Public ZBPL_C() As String = New String(4) {"10k", "保留", "保留", "保留", "保留"}
    Public ZBPL_TW() As String = New String(4) {"10k", "保留", "保留", "保留", "保留"}
    Public ZBPL_E() As String = New String(4) {"10k", "Reserved", "Reserved", "Reserved", "Reserved"}
    ''' <summary>
    ''' Direction inversion flag. Index 0 is not inverted and index 1 is inverted.
    ''' </summary>
    Public BMQD_C() As String = New String(1) {"不取反", "取反"}
    Public BMQD_TW() As String = New String(1) {"不取反", "取反"}
    Public BMQD_E() As String = New String(1) {"No NOT Inversion", "NOT Inversion"}
    ''' <summary>
    ''' Lists the five Contrl targets with a BMS requested-current mode placed first, so a Mode
    ''' index is the matching Contrl index plus one. For example, Contrl_E(2) Target Voltage
    ''' corresponds to Mode_E(3) Target Volt; the English wording differs slightly between the two
    ''' lists.
    ''' </summary>
    Public Mode_C() As String = New String(5) {"BMS请求电流", "目标转速", "目标转矩", "目标电压", "目标电流", "目标功率"}
    Public Mode_TW() As String = New String(5) {"BMS請求電流", "目標轉速", "目標轉矩", "目標電壓", "目標電流", "目標功率"}
    Public Mode_E() As String = New String(5) {"BMS Ask Current", "Target Speed", "Target Torque", "Target Volt", "Target Current", "Target Power"}
    ''' <summary>
    ''' Seven curve names where the displayed number is the index plus one: Curve_E(0) is Curve1 and
    ''' Curve_E(6) is Curve7.
    ''' </summary>
    Public Curve_C() As String = New String(6) {"曲线1", "曲线2", "曲线3", "曲线4", "曲线5", "曲线6", "曲线7"}
    Public Curve_TW() As String = New String(6) {"曲綫1", "曲綫2", "曲綫3", "曲綫4", "曲綫5", "曲綫6", "曲綫7"}
    Public Curve_E() As String = New String(6) {"Curve1", "Curve2", "Curve3", "Curve4", "Curve5", "Curve6", "Curve7"}

    ''' <summary>
    ''' Twenty-six programmable input functions. Each text starts with a two-digit code equal to its
    ''' index, so Input_10_C(12) is "12 紧急停机". Codes 16 to 25 are reserved placeholders. Reordering
    ''' or removing an entry would break the match between prefix and index.
    ''' </summary>
    Public Input_10_C() As String = New String(25) {"00 未使用", "01 温度高报警停机", "02 油压低报警停机", "03 报警静音", "04 报警复位", "05 远端开机输入", "06 燃油位低警告输入", _
 "07 燃油位低停机输入", "08 液位低警告输入", "09 液位低停机输入", "10 禁止开机", "11 禁止报警停机", "12 紧急停机", "13 警告报警输入", "14 停机报警输入", _
 "15 怠速输入", "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", _
 "22 保留", "23 保留", "24 保留", "25 保留"}
    ''' <summary>
    ''' Traditional Chinese counterpart of the input function list, with the same codes at the same
    ''' indexes.
    ''' </summary>
    Public Input_10_TW() As String = New String(25) {"00 未使用", "01 溫度高報警停機", "02 油壓低報警停機", "03 報警靜音", "04 報警復位", "05 遠端開機輸入", "06 燃油位低警告輸入", _
 "07 燃油位低停機輸入", "08 液位低警告輸入", "09 液位低停機輸入", "10 禁止開機", "11 禁止報警停機", "12 緊急停機", "13 警告報警輸入", "14 停機報警輸入", _
 "15 怠速輸入", "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", _
 "22 保留", "23 保留", "24 保留", "25 保留"}
    ''' <summary>
    ''' English counterpart of the input function list; for example, Input_10_E(12) is "12 Emergency
    ''' Stop" and Input_10_E(15) is "15 Idle Input".
    ''' </summary>
    Public Input_10_E() As String = New String(25) {"00 Not Used", "01 Temp High ShutDown", "02 Oil Press Low ShutDown", "03 Alarm Mute", "04 Reset Alarm", "05 Remote Start Input", "06 Low Fuel Level Warning Input", _
 "07 Low Fuel Level ShutDown Input", "08 Low Level Warning Input", "09 Low Level ShutDown Input", "10 Inhibit Start", "11 Inhibit Alarm ShutDown", "12 Emergency Stop", "13 Warning Alarm Input", "14 ShutDown Alarm Input", _
 "15 Idle Input", "16 Reserved", "17 Reserved", "18 Reserved", "19 Reserved", "20 Reserved", "21 Reserved", _
 "22 Reserved", "23 Reserved", "24 Reserved", "25 Reserved"}
    ''' <summary>
    ''' One hundred programmable output functions coded 00 to 99, each prefix again equal to the
    ''' index; for example, entry 12 is the starting relay output and entry 31 the overspeed
    ''' shutdown output. The reserved entries keep the codes contiguous up to 99. Some rows continue
    ''' after a trailing comma without an underscore, which relies on implicit line continuation.
    ''' </summary>
    Public Output_10_C() As String = New String(99) {"00 未使用", "01 保留", "02 保留", "03 保留", "04 保留", "05 音响报警", "06 公共报警输出", _
 "07 停机报警输出", "08 警告报警输出", "09 得电停机控制", "10 怠速控制", "11 保留", "12 起动继电器输出", "13 燃油继电器输出", "14 预充继电器输出", _
 "15 主充继电器输出", "16 预热控制", "17 保留", "18 保留", "19 机组运行输出", "20 保留", "21 高速控制", _
 "22 开机输出", "23 发电有效", "24 燃油(吸合)输出", "25 燃油(保持)输出", "26 起动失败报警", "27 停机失败警告", "28 欠速警告", _
 "29 欠速停机", "30 超速警告", "31 超速停机报警", "32 保留", "33 保留", "34 保留", _
 "35 保留", "36 保留", "37 母线过压警告", "38 母线过压停机", "39 保留", "40 保留", _
 "41 母线欠压警告", "42 母线欠压停机", "43 母线过流报警", "44 保留", "45 保留", "46 保留", _
 "47 保留", "48 保留", "49 高温度警告", "50 保留", "51 高温度停机报警", _
 "52 保留", "53 低油压警告", "54 低油压停机", "55 油压传感器开路", "56 保留", "57 液位低", _
 "58 保留", "59 保留", "60 可编程传感器1高警告", "61 可编程传感器1低警告", "62 可编程传感器1高停机", "63 可编程传感器1低停机", _
 "64 保留", "65 电机温度高停机报警", "66 电机温度高警告", "67 保留", "68 驱动器温度高停机报警", "69 驱动器温度高警告", _
 "70 保留", "71 保留", "72 保留", "73 保留", "74 保留", "75 保留",
 "76 保留", "77 保留", "78 保留", "79 保留", "80 保留", "81 保留", _
 "82 保留", "83 保留", "84 保留", "85 保留", "86 保留", "87 保留", _
 "88 保留", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", _
 "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 保留"}
    ''' <summary>
    ''' Traditional Chinese counterpart of the output list. It has the same 100 codes in the same
    ''' order, so index and prefix match as in Output_10_C.
    ''' </summary>
    Public Output_10_TW() As String = New String(99) {"00 未使用", "01 保留", "02 保留", "03 保留", "04 保留", "05 音響報警", "06 公共報警輸出", _
 "07 停機報警輸出", "08 警告報警輸出", "09 得電停機控製", "10 怠速控製", "11 保留", "12 起動繼電器輸出", "13 燃油繼電器輸出", "14 預充繼電器輸出", _
 "15 主充繼電器輸出", "16 預熱控製", "17 保留", "18 保留", "19 機組運行輸出", "20 保留", "21 高速控製",
 "22 開機輸出", "23 發電有效", "24 燃油(吸合)輸出", "25 燃油(保持)輸出", "26 起動失敗報警", "27 停機失敗警告", "28 欠速警告",
 "29 欠速停機", "30 超速警告", "31 超速停機報警", "32 保留", "33 保留", "34 保留",
 "35 保留", "36 保留", "37 母線過壓警告", "38 母線過壓停機", "39 保留", "40 保留",
 "41 母線欠壓警告", "42 母線欠壓停機", "43 母線過流報警", "44 保留", "45 保留", "46 保留",
 "47 保留", "48 保留", "49 高溫度警告", "50 保留", "51 高溫度停機報警",
 "52 保留", "53 低油壓警告", "54 低油壓停機", "55 油壓傳感器開路", "56 保留", "57 液位低",
 "58 保留", "59 保留", "60 可編程傳感器1高警告", "61 可編程傳感器1低警告", "62 可編程傳感器1高停機", "63 可編程傳感器1低停機",
 "64 保留", "65 電機溫度高停機報警", "66 電機溫度高警告", "67 保留", "68 驅動器溫度高停機報警", "69 驅動器溫度高警告",
 "70 保留", "71 保留", "72 保留", "73 保留", "74 保留", "75 保留",
 "76 保留", "77 保留", "78 保留", "79 保留", "80 保留", "81 保留",
 "82 保留", "83 保留", "84 保留", "85 保留", "86 保留", "87 保留",
 "88 保留", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留",
 "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 保留"}
    ''' <summary>
    ''' English counterpart of the output list, where Output_10_E(31) is "31 Over Speed ShutDown".
    ''' Entry 57 carries a trailing space, so an exact text comparison against "57 Low Level"
    ''' without the space would not match.
    ''' </summary>
    Public Output_10_E() As String = New String(99) {"00 Not Used", "01 Reserved", "02 Reserved", "03 Reserved", "04 Reserved", "05 Audible Alarm", "06 Common Alarm Output", _
 "07 ShutDown Alarm Output", "08 Warning Alarm Output", "09 ETS Control", "10 Idle Control", "11 Reserved", "12 Starting Relay Output", "13 Fuel Relay Output", "14 Pre-charge Relay Output", _
 "15 Master-charge Relay Output", "16 Preheat Control", "17 Reserved", "18 Reserved", "19 Genset Running Output", "20 Reserved", "21 High Speed Control", _
 "22 Start Output", "23 Generation Available", "24 Fuel(Actuation)Output", "25 Fuel(Maintain)Output", "26 Start Failure Alarm", "27 Stop Failure Warning", "28 Underspeed Warning", _
 "29 Underspeed ShutDown", "30 Over Speed Warning", "31 Over Speed ShutDown", "32 Reserved", "33 Reserved", "34 Reserved", _
 "35 Reserved", "36 Reserved", "37 Bus Over Volt Warning", "38 Bus Over Volt ShutDown", "39 Reserved", "40 Reserved", _
 "41 Bus Under Volt Warning", "42 Bus Under Volt ShutDown", "43 Bus Over Current ShutDown", "44 Reserved", "45 Reserved", "46 Reserved", _
 "47 Reserved", "48 Reserved", "49 High Temp Warning", "50 Reserved", "51 High Temp ShutDown", _
 "52 Reserved", "53 Low Oil Pressure Warning", "54 Low Oil Pressure ShutDown", "55 Oil Pressure Sensor Open", "56 Reserved", "57 Low Level ", _
 "58 Reserved", "59 Reserved", "60 Flexible Sensor 1 High Warning", "61 Flexible Sensor 1 Low Warning", "62 Flexible Sensor 1 High ShutDown", "63 Flexible Sensor 1 Low ShutDown", _
 "64 Reserved", "65 Motor Temp.High ShutDown", "66 Motor Temp.High Warning", "67 Reserved", "68 Driver Temp.High ShutDown", "69 Driver Temp.High Warning", _
 "70 Reserved", "71 Reserved", "72 Reserved", "73 Reserved", "74 Reserved", "75 Reserved", _
 "76 Reserved", "77 Reserved", "78 Reserved", "79 Reserved", "80 Reserved", "81 Reserved", _
 "82 Reserved", "83 Reserved", "84 Reserved", "85 Reserved", "86 Reserved", "87 Reserved", _
 "88 Reserved", "89 Reserved", "90 Reserved", "91 Reserved", "92 Reserved", "93 Reserved", _
 "94 Reserved", "95 Reserved", "96 Reserved", "97 Reserved", "98 Reserved", "99 Reserved"}

    ''' <summary>
    ''' Sixteen temperature curve choices coded 00 to 15. Entry 01 is a user-defined resistance
    ''' curve, 10 is PT100, and 02 and 12 to 14 are reserved. Entry 15 reuses the channel as switch
    ''' input 3.
    ''' </summary>
    Public Temperature_C() As String = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 开关量输入3"}
    Public Temperature_TW() As String = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 開關量輸入3"}
    Public Temperature_E() As String = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 Reserved", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 Reserved", "13 Reserved", "14 Reserved", "15 Input 3"}
    ''' <summary>
    ''' Same catalog as the Temperature arrays except entry 15, which is reserved instead of
    ''' offering switch input 3.
    ''' </summary>
    Public Temperature1_C() As String = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Temperature1_TW() As String = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public Temperature1_E() As String = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 Reserved", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}
    ''' <summary>
    ''' Same content as Temperature1, kept as its own array so the two lists can diverge without
    ''' affecting each other.
    ''' </summary>
    Public TemperatureDJ_C() As String = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public TemperatureDJ_TW() As String = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public TemperatureDJ_E() As String = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 Reserved", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Pressure curve choices on the same 00 to 15 layout. Several catalog entries carry a bar
    ''' range or differ from the temperature list, and entry 15 reuses the channel as switch input
    ''' 4.
    ''' </summary>
    Public Pressure_C() As String = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 开关量输入4"}
    Public Pressure_TW() As String = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 保留", "13 保留", "14 保留", "15 開關量輸入4"}
    Public Pressure_E() As String = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 Reserved", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 Reserved", "13 Reserved", "14 Reserved", "15 Input 4"}
    ''' <summary>
    ''' Level curve choices. Only 01 and 03 to 05 name real curves, 02 and 06 to 14 are reserved,
    ''' and entry 15 reuses the channel as switch input 5.
    ''' </summary>
    Public Level_C() As String = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 SGD", "04 SGH", "05 SUZUKI", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 开关量输入5"}
    Public Level_TW() As String = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 SGD", "04 SGH", "05 SUZUKI", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 開關量輸入5"}
    Public Level_E() As String = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 Reserved", "03 SGD", "04 SGH", "05 SUZUKI", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Input 5"}
    ''' <summary>
    ''' Extends the temperature list with user-defined current input at 02 (4-20 mA) and voltage
    ''' input at 14 (0-5 V). Entry 15 becomes switch input 6.
    ''' </summary>
    Public Temperature6_C() As String = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 自定义(4-20)mA", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 自定义(0-5)V", "15 开关量输入6"}
    Public Temperature6_TW() As String = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 自定義(4-20)mA", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 保留", "13 保留", "14 自定義(0-5)V", "15 开关量输入6"}
    Public Temperature6_E() As String = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20)mA", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 Reserved", "13 Reserved", "14 User Configured(0-5)V", "15 Input 6"}

    ''' <summary>
    ''' Pressure list with the same additions as Temperature6: 4-20 mA at 02, 0-5 V at 14, and
    ''' switch input 6 at 15.
    ''' </summary>
    Public Pressure6_C() As String = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 自定义(4-20)mA", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 保留", "13 保留", "14 自定义(0-5)V", "15 开关量输入6"}
    Public Pressure6_TW() As String = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 自定義(4-20)mA", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 保留", "13 保留", "14 自定義(0-5)V", "15 开关量输入6"}
    Public Pressure6_E() As String = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20)mA", "03 VDO 10Bar", "04 CURTIS", "05 VDO 5Bar", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VOLVO-EC", "11 SUZUKI", "12 Reserved", "13 Reserved", "14 User Configured(0-5)V", "15 Input 6"}
    ''' <summary>
    ''' Level list with the same additions: 4-20 mA at 02, 0-5 V at 14, and switch input 6 at 15.
    ''' The entries in between keep their positions from the Level arrays.
    ''' </summary>
    Public Level6_C() As String = New String(15) {"00 不使用", "01 自定义电阻曲线", "02 自定义(4-20)mA", "03 SGD", "04 SGH", "05 SUZUKI", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 自定义(0-5)V", "15 开关量输入6"}
    Public Level6_TW() As String = New String(15) {"00 不使用", "01 自定義電阻曲綫", "02 自定義(4-20)mA", "03 SGD", "04 SGH", "05 SUZUKI", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 自定義(0-5)V", "15 开关量输入6"}
    Public Level6_E() As String = New String(15) {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20)mA", "03 SGD", "04 SGH", "05 SUZUKI", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 User Configured(0-5)V", "15 Input 6"}

    ''' <summary>
    ''' The 87 message texts, in the order of the info_Text enum. Entry 12 joins two literals with
    ''' vbCrLf, which still counts as one element and shows as two lines. Entries 15 to 17 are
    ''' padded with spaces between characters, and entries 25 and 26 are separate fragments of one
    ''' sentence.
    ''' </summary>
    Public info_Text_C() As String = New String(86) {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", _
     "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 报 警 ", "关于", _
 "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", _
 "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", _
 "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误,请重新输入!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", _
 "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", "跳闸不停机报警", _
 "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出HBCU100吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", _
 "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", _
 "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?", _
 "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "图片只能通过USB连接后写入", "通讯已连接，是否读取配置?", "只能放置半行", "文件保存失败", _
 "重置为读取的BCU数据?", "置顶", "取消置顶", "继续", "暂停", "开始", "辅助线", _
 "取消辅助线", "回放", "成功", "选择正确的路径", "请先启动CAN", "请确认升级"}
    ''' <summary>
    ''' Traditional Chinese messages at the same 87 positions as info_Text_C, so any info_Text value
    ''' indexes all three arrays alike.
    ''' </summary>
    Public info_Text_TW() As String = New String(86) {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", _
     "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?", "字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 報 警 ", "關于", _
 "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", _
 "的默認配置後再重新起動!", "初始化錯誤", "保存", "文件保存成功!", "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", _
 "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤,請重新輸入!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", _
 "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", "跳閘不停機報警", _
 "輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出HBCU100嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!", _
 "用戶自定標簽中存在以下新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請聯繫廠家", _
 "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定刪除該曲綫嗎?", _
 "請輸入曲綫名稱", "該點的X座標值不能小於前一個座標點", "確定刪除嗎?", "圖片只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "只能放置半行", "文件保存失敗", _
 "重置为读取的BCU数据?", "置頂", "取消置頂", "繼續", "暫停", "開始", "輔助線", _
 "取消輔助線", "回放", "成功", "選擇正確的路徑", "請先啟動CAN", "請確認升級"}
    ''' <summary>
    ''' English messages at the same 87 positions. Line breaks sit at more places than in the
    ''' Chinese arrays: entry 12 holds two vbCrLf breaks, and entries 20, 54 and 71 one each. A
    ''' message box therefore wraps differently per language.
    ''' </summary>
    Public info_Text_E() As String = New String(86) {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "Open the document come amiss!", "Info", "Warn", _
     "Error", "The data reads to complete!", "The data writes in to complete!", "COM Err", "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!",
     "The error is too big so it can not write!", " WARNING ", " ShutDown ", " ELRCTRICAL TRIP ", "About", "The options of the same hases already exist to input.", _
 "You make sure config to write in the module? " & vbCrLf & "The not professional personnel pleases not the operation!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", _
 "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", _
 "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!", "The password wrong,please enter again!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", _
 "Read event log complete!", "Read event log failure!", "Start Stop", "ShutDown", "Trip and Stop", "Network detect is failed!", " ELRCTRICAL TRIP NOT ShutDown", _
 "Enter remarks(e.g. High Temperature Warn).", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the HBCU100?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!", "Print Success!", "Print Error!", _
 "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", _
 "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", "Input display string", "Confirmed to delete?", _
 "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", "Picture only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "Only half line text can be placed!", "Save failure", _
 "Restore read BCU data?", "Topping", "Cancel Top", "Resume", "Pause", "Start", "Guide", _
 "Cancel guides", "Playback", "Success", "Please select the correct path.", "Please start CAN first.", "Confirm Upgrade?"}

    ''' <summary>
    ''' Sixteen engine-side shutdown causes, with reserved placeholders keeping every position
    ''' defined. Many entries carry a trailing space, which matters for exact text comparison. The
    ''' same sixteen texts reappear as positions 0 to 15 of ShutDown_C.
    ''' </summary>
    Public ShutDown1_C() As String = New String(15) {"紧急停机报警", "超速报警停机", "欠速报警停机", "保留", "保留", "保留 ", "保留 ", _
     "保留 ", "保留 ", "起动失败 ", "温度高输入报警停机 ", "油压低输入报警停机 ", "保留 ", "保留 ", "燃油位低输入报警停机 ", "液位低输入报警停机"}
    Public ShutDown1_TW() As String = New String(15) {"緊急停機報警", "超速報警停機", "欠速報警停機", "保留", "保留", "保留 ", "保留 ", _
     "保留 ", "保留 ", "起動失敗 ", "溫度高輸入報警停機 ", "油壓低輸入報警停機 ", "保留 ", "保留 ", "燃油位低輸入報警停機 ", "液位低輸入報警停機"}
    Public ShutDown1_E() As String = New String(15) {"Emergency Stop", "Overspeed ShutDown", "Underspeed ShutDown", "Reserved", "Reserved", "Reserved ", "Reserved ", _
     "Reserved ", "Reserved ", "Start Failure ", "High Temperature Input ", "Oil Pressure Low Input", "Reserved ", "Reserved ", "Fuel Level Low Input ", "Level Low Input"}

    ''' <summary>
    ''' Sixteen motor, driver and bus shutdown causes; for example, entry 3 is a resolver fault and
    ''' entry 13 a motor output ground fault. They reappear as positions 16 to 31 of ShutDown_C.
    ''' </summary>
    Public ShutDown2_C() As String = New String(15) {"母线电压高停机", "母线电压低停机", "母线过流停机", "旋变故障停机", "堵转故障停机", "电机温度高停机 ", "电机温度传感器开路停机 ", _
     "驱动器温度高停机 ", "驱动器温度传感器开路停机 ", "电机参数辨识失败 ", "母线电流霍尔异常 ", "U相电流霍尔异常 ", "V相电流霍尔异常 ", "电机输出对地短路 ", "保留 ", "保留"}
    Public ShutDown2_TW() As String = New String(15) {"母線電壓高停機", "母線電壓低停機", "母線過流停機", "旋變故障停機", "堵轉故障停機", "電機溫度高停機 ", "電機溫度傳感器開路停機 ", _
     "驅動器溫度高停機 ", "驅動器溫度傳感器開路停機 ", "電機參數辨識失敗 ", "母線電流霍爾異常 ", "U相電流霍爾異常 ", "V相電流霍爾異常 ", "電機輸出對地短路 ", "保留 ", "保留"}
    Public ShutDown2_E() As String = New String(15) {"Bus Overvoltage ShutDown", "Bus Undervoltage ShutDown", "Bus Overcurrent ShutDown", "Resolver Fault ShutDown", "Stalling Fault ShutDown", "High Motor Temp. ShutDown ", "Motor Temp. Sensor Open ShutDown ", _
     "High Driver Temp. ShutDown ", "Driver Temp. Sensor Open ShutDown ", "Motor Parameter Detect Failed ", "Bus Hall Current Sensor Abnormal ", "Phase U Hall Current Sensor Abnormal", "Phase V Hall Current Sensor Abnormal", "Motor Output Ground Fault ", "Reserved ", "Reserved"}

    ''' <summary>
    ''' Sixteen bus protection and communication shutdown causes: hardware, ADC and comparator
    ''' trips, then BMS, VCU and battery voltage faults at 8 to 11. They form positions 32 to 47 of
    ''' ShutDown_C.
    ''' </summary>
    Public ShutDown3_C() As String = New String(15) {"母线硬件过压保护停机", "母线ADC采样过压停机", "母线比较器过压停机", "保留", "母线硬件过流保护停机", "母线ADC采样过流停机 ", "母线比较器过流停机 ", _
     "保留 ", "BMS通信失败停机报警 ", "VCU通信失败停机报警 ", "电池过压停机报警 ", "电池欠压停机报警 ", "保留 ", "保留 ", "保留 ", "保留"}
    Public ShutDown3_TW() As String = New String(15) {"母線硬件過壓保護停機", "母線ADC采樣過壓停機", "母線比較器過壓停機", "保留", "母線硬件過流保護停機", "母線ADC采樣過流停機 ", "母線比較器過流停機 ", _
     "保留 ", "BMS通信失敗停機報警 ", "VCU通信失敗停機報警 ", "電池過壓停機報警 ", "電池欠壓停機報警 ", "保留 ", "保留 ", "保留 ", "保留"}
    Public ShutDown3_E() As String = New String(15) {"Bus Hardware Overvolt Shut", "Bus ADC Sampling Overvolt Shut", "Bus Comparator Overvolt Shut", "Reserved", "Bus Hardware Overcurrent Shut", "Bus ADC Sampling Overcurrent Shut ", "Bus Comparator Overcurrent Shut ", _
     "Reserved ", "BMS Communication Failure", "VCU Communication Failure", "Battery Over Voltage", "Battery Under Voltage", "Reserved ", "Reserved ", "Reserved ", "Reserved"}
    ''' <summary>
    ''' Sixteen sensor shutdown causes: open circuits and high or low limits for temperature, oil
    ''' pressure, level and the programmable sensor. They form positions 48 to 63 of ShutDown_C.
    ''' </summary>
    Public ShutDown4_C() As String = New String(15) {"温度传感器开路停机报警", "温度高停机报警", "保留", "保留", "油压传感器开路停机报警", "保留 ", "油压低停机报警 ", _
     "保留 ", "液位传感器开路停机报警 ", "保留 ", "液位低停机报警 ", "保留 ", "可编程1传感器开路停机报警 ", "可编程传感器1高停机报警 ", "可编程传感器1低停机报警 ", "保留"}
    Public ShutDown4_TW() As String = New String(15) {"溫度傳感器開路停機報警", "溫度高停機報警", "保留", "保留", "油壓傳感器開路停機報警", "保留 ", "油壓低停機報警 ", _
     "保留 ", "液位傳感器開路停機報警 ", "保留 ", "液位低停機報警 ", "保留 ", "可編程1傳感器開路停機報警 ", "可編程傳感器1高停機報警 ", "可編程傳感器1低停機報警 ", "保留"}
    Public ShutDown4_E() As String = New String(15) {"Temperature Sensor Open", "Temperature Sensor High", "Reserved", "Reserved", "Oil Pressure Sensor Open", "Reserved ", "Oil Pressure Sensor Low ", _
     "Reserved ", "Level Sensor Open ", "Reserved ", "Level Sensor Low ", "Reserved ", "Flexible Sensor 1 Open ", "Flexible Sensor 1 High ", "Flexible Sensor 1 Low ", "Reserved"}
    ''' <summary>
    ''' Shutdown causes raised by digital inputs. Input port n sits at index n for n from 1 to 6,
    ''' and every other position is reserved. The group forms positions 64 to 79 of ShutDown_C.
    ''' </summary>
    Public ShutDown5_C() As String = New String(15) {"保留", "输入口1停机报警", "输入口2停机报警", "输入口3停机报警", "输入口4停机报警", "输入口5停机报警 ", "输入口6停机报警 ", _
     "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留"}
    Public ShutDown5_TW() As String = New String(15) {"保留", "輸入口1停機報警", "輸入口2停機報警", "輸入口3停機報警", "輸入口4停機報警", "輸入口5停機報警 ", "輸入口6停機報警 ", _
     "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留"}
    Public ShutDown5_E() As String = New String(15) {"Reserved", "Input 1", "Input 2", "Input 3", "Input 4", "Input 5 ", "Input 6 ", _
     "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved"}

    ''' <summary>
    ''' Sixteen warning-level causes laid out like ShutDown1: overspeed at 0, underspeed at 1, stop
    ''' failure at 4, and low fuel and low level at 14 and 15.
    ''' </summary>
    Public Alarm1_C() As String = New String(15) {"超速警告报警", "欠速警告报警", "保留", "保留", "停机失败警告报警", "保留 ", "保留 ", _
     "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "燃油位低警告输入 ", "液位低警告输入"}
    Public Alarm1_TW() As String = New String(15) {"超速警告報警", "欠速警告報警", "保留", "保留", "停機失敗警告報警", "保留 ", "保留 ", _
     "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "燃油位低警告輸入 ", "液位低警告輸入"}
    Public Alarm1_E() As String = New String(15) {"Over Speed", "Under Speed", "Reserved", "Reserved", "Stop Failure", "Reserved ", "Reserved ", _
     "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Low Fuel Level  ", "Low Level "}

    ''' <summary>
    ''' Warning counterparts of the motor and driver causes in ShutDown2. Entries 0 to 8 line up
    ''' with the same positions there, for example index 3 is the resolver problem in both.
    ''' </summary>
    Public Alarm2_C() As String = New String(15) {"母线电压高警告", "母线电压低警告", "母线过流警告", "旋变信号丢失警告", "堵转故障警告", "电机温度高警告 ", "电机温度传感器开路警告 ", _
     "驱动器温度高警告 ", "驱动器温度传感器开路警告 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留"}
    Public Alarm2_TW() As String = New String(15) {"母線電壓高警告", "母線電壓低警告", "母線過流警告", "旋變信號丟失警告", "堵轉故障警告", "電機溫度高警告 ", "電機溫度傳感器開路警告 ", _
     "驅動器溫度高警告 ", "驅動器溫度傳感器開路警告 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留"}
    Public Alarm2_E() As String = New String(15) {"Bus Overvoltage Warning", "Bus Undervoltage Warning", "Bus Overcurrent Warning", "Resolver Signal Loss Warning", "Stalling Fault Warning", "High Motor Temp. Warning ", "Motor Temp. Sensor Open Warning ", _
     "High Driver Temp. Warning ", "Driver Temp. Sensor Open Warning ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved"}
    ''' <summary>
    ''' Warning causes placed at 7 to 11: MCU temperature, BMS and VCU communication, and battery
    ''' over- and undervoltage. All other positions are reserved.
    ''' </summary>
    Public Alarm3_C() As String = New String(15) {"保留", "保留", "保留", "保留", "保留", "保留 ", "保留 ", _
     "MCU温度高警告 ", "BMS通信失败警告 ", "VCU通信失败警告 ", "电池过压警告 ", "电池欠压警告 ", "保留 ", "保留 ", "保留 ", "保留"}
    Public Alarm3_TW() As String = New String(15) {"保留", "保留", "保留", "保留", "保留", "保留 ", "保留 ", _
     "MCU溫度高警告 ", "BMS通信失敗警告 ", "VCU通信失敗警告 ", "電池過壓警告 ", "電池欠壓警告 ", "保留 ", "保留 ", "保留 ", "保留"}
    Public Alarm3_E() As String = New String(15) {"Reserved", "Reserved", "Reserved", "Reserved", "Reserved", "Reserved ", "Reserved ", _
     "MCU High Temp ", "BMS Communication Failure ", "VCU Communication Failure ", "Battery Over Volt ", "Battery Under Volt ", "Reserved ", "Reserved ", "Reserved ", "Reserved"}
    ''' <summary>
    ''' Sensor warning causes laid out like ShutDown4. The one addition is entry 15, a programmable
    ''' sensor error, where the shutdown list is reserved.
    ''' </summary>
    Public Alarm4_C() As String = New String(15) {"温度传感器开路警告报警", "温度高警告报警", "保留", "保留", "油压传感器开路警告报警", "保留 ", "油压低警告报警 ", _
     "保留 ", "液位传感器开路警告报警 ", "保留 ", "液位低警告报警 ", "保留 ", "可编程1传感器开路警告报警 ", "可编程传感器1高警告报警 ", "可编程传感器1低警告报警 ", "可编程传感器1错误报警"}
    Public Alarm4_TW() As String = New String(15) {"溫度傳感器開路警告報警", "溫度高警告報警", "保留", "保留", "油壓傳感器開路警告報警", "保留 ", "油壓低警告報警 ", _
     "保留 ", "液位傳感器開路警告報警 ", "保留 ", "液位低警告報警 ", "保留 ", "可編程1傳感器開路警告報警 ", "可編程傳感器1高警告報警 ", "可編程傳感器1低警告報警 ", "可編程傳感器1错误報警"}
    Public Alarm4_E() As String = New String(15) {"Temperature Sensor Open", "Temperature Sensor High", "Reserved", "Reserved", "Oil Pressure Sensor Open", "Reserved ", "Oil Pressure Sensor Low ", _
     "Reserved ", "Level Sensor Open ", "Reserved ", "Level Sensor Low ", "Reserved ", "Flexible Sensor 1 Open ", "Flexible Sensor 1 High ", "Flexible Sensor 1 Low ", "Flexible Sensor 1 Error"}
    ''' <summary>
    ''' Warnings raised by digital inputs, with input port n at index n for n from 1 to 6, matching
    ''' the layout of ShutDown5.
    ''' </summary>
    Public Alarm5_C() As String = New String(15) {"保留", "输入口1警告报警", "输入口2警告报警", "输入口3警告报警", "输入口4警告报警", "输入口5警告报警 ", "输入口6警告报警 ", _
     "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留"}
    Public Alarm5_TW() As String = New String(15) {"保留", "輸入口1警告報警", "輸入口2警告報警", "輸入口3警告報警", "輸入口4警告報警", "輸入口5警告報警 ", "輸入口6警告報警 ", _
     "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留"}
    Public Alarm5_E() As String = New String(15) {"Reserved", "Input 1", "Input 2", "Input 3", "Input 4", "Input 5 ", "Input 6 ", _
     "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved"}
    ''' <summary>
    ''' Nine start/stop event texts. In English, entries 2 and 4 both read Remote Start and entries
    ''' 3 and 5 both read Remote Stop, so a reverse lookup by text such as Array.IndexOf returns 2
    ''' or 3 and never 4 or 5.
    ''' </summary>
    Public StartEvent_C() As String = New String(8) {"本地开机", "本地停机", "遥控开机", "遥控停机", "远端开机", "远程停机", "机组停机", "本地模式", "遥控模式"}
    Public StartEvent_TW() As String = New String(8) {"本地開機", "本地停機", "遙控開機", "遙控停機", "遠端開機", "遠程停機", "機組停機", "本地模式", "遙控模式"}
    Public StartEvent_E() As String = New String(8) {"Local Start", "Local Stop", "Remote Start", "Remote Stop", "Remote Start", "Remote Stop", "Gens Stop", "Local Mode", "Remote Mode"}
    ''' <summary>
    ''' Eighty shutdown texts formed by writing ShutDown1 to ShutDown5 one after another. Group g (1
    ''' to 5) at position p maps to index 16 × (g − 1) + p. For example, input port 3 is
    ''' ShutDown5_C(3), giving 16 × 4 + 3 = 67. The entries are separate literals, so editing a
    ''' group array does not update this one.
    ''' </summary>
    Public ShutDown_C() As String = New String(79) {"紧急停机报警", "超速报警停机", "欠速报警停机", "保留", "保留", "保留 ", "保留 ", _
     "保留 ", "保留 ", "起动失败 ", "温度高输入报警停机 ", "油压低输入报警停机 ", "保留 ", "保留 ", "燃油位低输入报警停机 ", "液位低输入报警停机", _
     "母线电压高停机", "母线电压低停机", "母线过流停机", "旋变故障停机", "堵转故障停机", "电机温度高停机 ", "电机温度传感器开路停机 ", _
     "驱动器温度高停机 ", "驱动器温度传感器开路停机 ", "电机参数辨识失败 ", "母线电流霍尔异常 ", "U相电流霍尔异常 ", "V相电流霍尔异常 ", "电机输出对地短路 ", "保留 ", "保留", _
     "母线硬件过压保护停机", "母线ADC采样过压停机", "母线比较器过压停机", "保留", "母线硬件过流保护停机", "母线ADC采样过流停机 ", "母线比较器过流停机 ", _
     "保留 ", "BMS通信失败停机报警 ", "VCU通信失败停机报警 ", "电池过压停机报警 ", "电池欠压停机报警 ", "保留 ", "保留 ", "保留 ", "保留", _
     "温度传感器开路停机报警", "温度高停机报警", "保留", "保留", "油压传感器开路停机报警", "保留 ", "油压低停机报警 ", _
     "保留 ", "液位传感器开路停机报警 ", "保留 ", "液位低停机报警 ", "保留 ", "可编程1传感器开路停机报警 ", "可编程传感器1高停机报警 ", "可编程传感器1低停机报警 ", "保留", _
     "保留", "输入口1停机报警", "输入口2停机报警", "输入口3停机报警", "输入口4停机报警", "输入口5停机报警 ", "输入口6停机报警 ", "保留 ", "保留 ", _
     "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留"}
    ''' <summary>
    ''' Traditional Chinese joined list with the same 80 positions and the same formula, 16 × (group
    ''' − 1) + position.
    ''' </summary>
    Public ShutDown_TW() As String = New String(79) {"緊急停機報警", "超速報警停機", "欠速報警停機", "保留", "保留", "保留 ", "保留 ", _
     "保留 ", "保留 ", "起動失敗 ", "溫度高輸入報警停機 ", "油壓低輸入報警停機 ", "保留 ", "保留 ", "燃油位低輸入報警停機 ", "液位低輸入報警停機", _
     "母線電壓高停機", "母線電壓低停機", "母線過流停機", "旋變故障停機", "堵轉故障停機", "電機溫度高停機 ", "電機溫度傳感器開路停機 ", _
     "驅動器溫度高停機 ", "驅動器溫度傳感器開路停機 ", "電機參數辨識失敗 ", "母線電流霍爾異常 ", "U相電流霍爾異常 ", "V相電流霍爾異常 ", "電機輸出對地短路 ", "保留 ", "保留", _
     "母線硬件過壓保護停機", "母線ADC採樣過壓停機", "母線比較器過壓停機", "保留", "母線硬件過流保護停機", "母線ADC採樣過流停機 ", "母線比較器過流停機 ", _
     "保留 ", "BMS通信失敗停機報警 ", "VCU通信失敗停機報警 ", "電池過壓停機報警 ", "電池欠壓停機報警 ", "保留 ", "保留 ", "保留 ", "保留", _
     "溫度傳感器開路停機報警", "溫度高停機報警", "保留", "保留", "油壓傳感器開路停機報警", "保留 ", "油壓低停機報警 ", _
     "保留 ", "液位傳感器開路停機報警 ", "保留 ", "液位低停機報警 ", "保留 ", "可編程1傳感器開路停機報警 ", "可編程傳感器1高停機報警 ", "可編程傳感器1低停機報警 ", "保留", _
     "保留", "輸入口1停機報警", "輸入口2停機報警", "輸入口3停機報警", "輸入口4停機報警", "輸入口5停機報警 ", "輸入口6停機報警 ", "保留 ", "保留 ", _
     "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留 ", "保留"}
    ''' <summary>
    ''' English joined list on the same 80-position layout. Positions 32 to 38 use shorter wording
    ''' than ShutDown3_E; for example, index 32 reads "Bus Hard. V. High Stop" while ShutDown3_E(0)
    ''' reads "Bus Hardware Overvolt Shut". The same cause can therefore show different English text
    ''' depending on which array is read.
    ''' </summary>
    Public ShutDown_E() As String = New String(79) {"Emergency Stop", "Overspeed ShutDown", "Underspeed ShutDown", "Reserved", "Reserved", "Reserved ", "Reserved ", _
     "Reserved ", "Reserved ", "Start Failure ", "High Temperature Input ", "Oil Pressure Low Input ", "Reserved ", "Reserved ", "Fuel Level Low Input ", "Level Low Input", _
     "Bus Overvoltage ShutDown", "Bus Undervoltage ShutDown", "Bus Overcurrent ShutDown", "Resolver Fault ShutDown", "Stalling Fault ShutDown", "High Motor Temp. ShutDown ", "Motor Temp. Sensor Open ShutDown ", _
     "High Driver Temp. ShutDown ", "Driver Temp. Sensor Open ShutDown ", "Motor Parameter Detect Failed ", "Bus Hall Current Sensor Abnormal ", "Phase U Hall Current Sensor Abnormal", "Phase V Hall Current Sensor Abnormal ", "Motor Output Ground Fault ", "Reserved ", "Reserved", _
     "Bus Hard. V. High Stop", "BusADC Samp.V.HighStop", "Bus Comp. V. High Stop", "Reserved", "Bus Hard. I. High Stop", "BusADC Samp.I.HighStop ", "Bus Comp. I. High Stop ", _
     "Reserved ", "BMS Communication Failure ", "VCU Communication Failure ", "Battery Over Voltage ", "Battery Under Voltage ", "Reserved ", "Reserved ", "Reserved ", "Reserved", _
     "Temperature Sensor Open", "Temperature Sensor High", "Reserved", "Reserved", "Oil Pressure Sensor Open", "Reserved ", "Oil Pressure Sensor Low ", _
     "Reserved ", "Level Sensor Open ", "Reserved ", "Level Sensor Low ", "Reserved ", "Flexible Sensor 1 Open ", "Flexible Sensor 1 High ", "Flexible Sensor 1 Low ", "Reserved", _
                         "Reserved", "Input 1", "Input 2", "Input 3", "Input 4", "Input 5 ", "Input 6 ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved ", "Reserved"}
End Module
