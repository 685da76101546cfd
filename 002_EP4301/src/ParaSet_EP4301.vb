''' <summary>
''' The texts of this family in the three languages: the message texts that Info picks by
''' info_Text, and the item lists of the screens' combo boxes and alarm lists, indexed by the
''' register values they show. Lists whose entries the screens do not name carry numbered texts.
''' </summary>
Module ParaSet_EP4301

    ''' <summary>
    ''' Members take the values 0 to 18 in declaration order, and each value is the position of that
    ''' message in info_Text_C, info_Text_TW and info_Text_E, which hold 19 texts apiece. A new
    ''' member must go in at the same position in the enum and in all three arrays, or every later
    ''' message shifts by one. Example: 请输入密码 is the last member, value 18, and element 18 of
    ''' info_Text_E is "Please enter the password", the text InPW puts in its title bar.
    ''' </summary>
    Public Enum info_Text
        通讯失败
        读取数据失败
        写入数据失败
        提示
        读取配置完成
        模块配置写入完成
        读历史记录成功
        读历史记录失败
        清除历史记录成功
        清除历史记录失败
        误差太大_不能写入
        读数据成功
        写数据成功
        被其它机器锁定中_是否解锁
        请先读一次配置
        请选择正确的控制器型号
        输入显示内容
        密码错误
        请输入密码
    End Enum
    ''' <summary>
    ''' Simplified Chinese column of the message table. Element 3 is the bare word used as a message
    ''' box title, as InPW does with 提示 for its wrong-password box.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "提示", "读取配置完成!", "模块配置写入完成!", "读历史记录成功!", "读历史记录失败!", "清除历史记录成功!", "清除历史记录失败!", "误差太大,不能写入!", "读数据成功!", "写数据成功!", "被其它机器锁定中,是否解锁?", "请先读一次配置!", "请选择正确的控制器型号!", "输入显示内容", "密码错误!", "请输入密码"}
    ''' <summary>
    ''' Traditional Chinese column, with the same 19 positions and meanings as info_Text_C; a change
    ''' to one message text belongs in both Chinese arrays.
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "提示", "讀取配置完成!", "模塊配置寫入完成!", "讀歷史記錄成功!", "讀歷史記錄失敗!", "清除歷史記錄成功!", "清除歷史記錄失敗!", "誤差太大,不能寫入!", "讀數據成功!", "寫數據成功!", "被其它機器鎖定中,是否解鎖?", "請先讀一次配置!", "請選擇正確的控制器型號!", "輸入顯示內容", "密碼錯誤!", "請輸入密碼"}
    ''' <summary>
    ''' Indexing past the end of a .NET array throws IndexOutOfRangeException, so a column shorter
    ''' than the enum fails only when one of its missing messages is asked for; keep all three at 19
    ''' entries.
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "Write data failure!", "Info", "Read configuration completed!", "Write configuration completed!", "Read event log succeeded!", "Read event log failed!", "Clear event log succeeded!", "Clear event log failed!", "The error is too big to write!", "Read data succeeded!", "Write data succeeded!", "Locked by another machine. Unlock it?", "Please read the configuration first!", "Please select the right controller model!", "Enter display text", "Wrong password!", "Please enter the password"}

    ' Engine types, the same list as the other families' (register 2000).
    Public EngineType_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 保留", "10 PERKINS", "11 PERKINS-1100", "12 保留", "13 保留", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 保留", "19 保留", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 保留", "24 保留", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 保留", "31 保留", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 保留", "36 保留", "37 保留", "38 保留", "39 YUCHAI-G"}
    ''' <summary>
    ''' The index equals the register value, and the two-digit prefix repeats it so the shown text
    ''' reveals the raw value. Reserved codes 09, 12, 13, 18, 19, 23, 24, 30, 31 and 35 to 38 keep
    ''' an entry so that later positions do not shift; there are 40 entries, values 0 to 39.
    ''' Example: a register value of 25 shows "25 JOHN DEERE".
    ''' </summary>
    Public EngineType_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 保留", "10 PERKINS", "11 PERKINS-1100", "12 保留", "13 保留", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 保留", "19 保留", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 保留", "24 保留", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 保留", "31 保留", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 保留", "36 保留", "37 保留", "38 保留", "39 YUCHAI-G"}
    ''' <summary>
    ''' Only entries 00 and 01 differ in wording from the Chinese lists; the model names are the
    ''' same in all three languages.
    ''' </summary>
    Public EngineType_E() As String = {"00 Conventional Engine", "01 General J1939", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 Reserved", "10 PERKINS", "11 PERKINS-1100", "12 Reserved", "13 Reserved", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 Reserved", "19 Reserved", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 Reserved", "24 Reserved", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 Reserved", "31 Reserved", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 Reserved", "36 Reserved", "37 Reserved", "38 Reserved", "39 YUCHAI-G"}
    ''' <summary>
    ''' Two entries, so the register behind this list takes 0 for the controller and 1 for the ECU;
    ''' a value of 2 or more has no text in any language.
    ''' </summary>
    Public ChargerSelect_C() As String = {"控制器", "ECU"}
    Public ChargerSelect_TW() As String = {"控制器", "ECU"}
    ''' <summary>
    ''' Entry 1 reads "ECU" in all three languages.
    ''' </summary>
    Public ChargerSelect_E() As String = {"Controller", "ECU"}
    ' Backlight (register 1081).
    Public BeiGuang_C() As String = {"常亮", "定时关闭"}
    ''' <summary>
    ''' Value 0 keeps the backlight on and value 1 lets it switch off after a time; the TW and E
    ''' lists follow the same order as BeiGuang_C.
    ''' </summary>
    Public BeiGuang_TW() As String = {"常亮", "定時關閉"}
    Public BeiGuang_E() As String = {"Always On", "Timed Off"}
    ' Sensor kinds of the programmable sensors: 1 and 4 read the temperature curves, 2 and 5 the
    ' pressure curves, 3 and 6 the level curves.
    Public Sensor_Type_C() As String = {"0 不使用", "1 温度传感器", "2 压力传感器", "3 液位传感器", "4 温度传感器2", "5 压力传感器2", "6 液位传感器2"}
    ''' <summary>
    ''' Seven entries for register values 0 to 6, each text opening with its own value; value 0
    ''' means the sensor is not used, like entry 00 of the curve lists.
    ''' </summary>
    Public Sensor_Type_TW() As String = {"0 不使用", "1 溫度傳感器", "2 壓力傳感器", "3 液位傳感器", "4 溫度傳感器2", "5 壓力傳感器2", "6 液位傳感器2"}
    Public Sensor_Type_E() As String = {"0 Not Used", "1 Temperature Sensor", "2 Pressure Sensor", "3 Level Sensor", "4 Temperature Sensor 2", "5 Pressure Sensor 2", "6 Level Sensor 2"}
    ''' <summary>
    ''' The order is 0 warn, 1 shutdown, 2 no action, so a register left at 0 warns rather than
    ''' doing nothing, and "no action" is the highest value, not the lowest.
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无动作"}
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無動作"}
    ''' <summary>
    ''' The English order matches the Chinese lists: Warn, Shutdown, No Action.
    ''' </summary>
    Public Sensor_Action_E() As String = {"Warn", "Shutdown", "No Action"}
    ' Curves: 1 is the user resistance curve and the user 4-20mA and 0-5V curves sit at 9 and 10
    ' (4 and 5 for level); the other entries are the preset curves of Mod_SersorPoint.
    Public Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 预设曲线2", "03 预设曲线3", "04 预设曲线4", "05 预设曲线5", "06 预设曲线6", "07 预设曲线7", "08 预设曲线8", "09 自定义4-20mA曲线", "10 自定义0-5V曲线", "11 预设曲线11", "12 预设曲线12", "13 预设曲线13"}
    ''' <summary>
    ''' Fourteen entries, 00 to 13. The user curves sit at 01, 09 and 10, and each preset curve
    ''' carries its own position as its number, so "05" is preset curve 5. Example: a stored value
    ''' of 9 shows "09 User Defined 4-20mA Curve".
    ''' </summary>
    Public Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲線", "02 預設曲線2", "03 預設曲線3", "04 預設曲線4", "05 預設曲線5", "06 預設曲線6", "07 預設曲線7", "08 預設曲線8", "09 自定義4-20mA曲線", "10 自定義0-5V曲線", "11 預設曲線11", "12 預設曲線12", "13 預設曲線13"}
    Public Temperature_E() As String = {"00 Not Used", "01 User Defined Resistor Curve", "02 Preset Curve 2", "03 Preset Curve 3", "04 Preset Curve 4", "05 Preset Curve 5", "06 Preset Curve 6", "07 Preset Curve 7", "08 Preset Curve 8", "09 User Defined 4-20mA Curve", "10 User Defined 0-5V Curve", "11 Preset Curve 11", "12 Preset Curve 12", "13 Preset Curve 13"}
    ''' <summary>
    ''' Pressure has the same 14 positions and the same kinds of entry as Temperature, so a stored
    ''' curve number means the same curve type, user resistance, user 4-20mA, user 0-5V or preset n,
    ''' whichever of the two kinds is chosen.
    ''' </summary>
    Public Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 预设曲线2", "03 预设曲线3", "04 预设曲线4", "05 预设曲线5", "06 预设曲线6", "07 预设曲线7", "08 预设曲线8", "09 自定义4-20mA曲线", "10 自定义0-5V曲线", "11 预设曲线11", "12 预设曲线12", "13 预设曲线13"}
    Public Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲線", "02 預設曲線2", "03 預設曲線3", "04 預設曲線4", "05 預設曲線5", "06 預設曲線6", "07 預設曲線7", "08 預設曲線8", "09 自定義4-20mA曲線", "10 自定義0-5V曲線", "11 預設曲線11", "12 預設曲線12", "13 預設曲線13"}
    Public Pressure_E() As String = {"00 Not Used", "01 User Defined Resistor Curve", "02 Preset Curve 2", "03 Preset Curve 3", "04 Preset Curve 4", "05 Preset Curve 5", "06 Preset Curve 6", "07 Preset Curve 7", "08 Preset Curve 8", "09 User Defined 4-20mA Curve", "10 User Defined 0-5V Curve", "11 Preset Curve 11", "12 Preset Curve 12", "13 Preset Curve 13"}
    ''' <summary>
    ''' The level list has only 8 entries, 00 to 07, and puts the user 4-20mA and 0-5V curves at 04
    ''' and 05 instead of 09 and 10. Value 4 is therefore preset curve 4 for temperature or pressure
    ''' but the user 4-20mA curve for level, and a curve value above 7 has no entry here at all.
    ''' </summary>
    Public Level_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 预设曲线2", "03 预设曲线3", "04 自定义4-20mA曲线", "05 自定义0-5V曲线", "06 预设曲线6", "07 预设曲线7"}
    Public Level_TW() As String = {"00 不使用", "01 自定義電阻曲線", "02 預設曲線2", "03 預設曲線3", "04 自定義4-20mA曲線", "05 自定義0-5V曲線", "06 預設曲線6", "07 預設曲線7"}
    ''' <summary>
    ''' The English level list keeps the same eight positions as Level_C and Level_TW.
    ''' </summary>
    Public Level_E() As String = {"00 Not Used", "01 User Defined Resistor Curve", "02 Preset Curve 2", "03 Preset Curve 3", "04 User Defined 4-20mA Curve", "05 User Defined 0-5V Curve", "06 Preset Curve 6", "07 Preset Curve 7"}
    ' Output functions of the relay outputs (registers 1052 to 1054).
    Public Output_20_C() As String = {"000 未使用", "001 输出功能1", "002 输出功能2", "003 输出功能3", "004 输出功能4", "005 输出功能5", "006 输出功能6", "007 输出功能7", "008 输出功能8", "009 输出功能9", "010 输出功能10", "011 输出功能11", "012 输出功能12", "013 输出功能13", "014 输出功能14", "015 输出功能15", "016 输出功能16", "017 输出功能17", "018 输出功能18", "019 输出功能19", "020 输出功能20", "021 输出功能21", "022 输出功能22", "023 输出功能23", "024 输出功能24", "025 输出功能25", "026 输出功能26", "027 输出功能27", "028 输出功能28", "029 输出功能29", "030 输出功能30", "031 输出功能31", "032 输出功能32", "033 输出功能33", "034 输出功能34", "035 输出功能35", "036 输出功能36", "037 输出功能37", "038 输出功能38", "039 输出功能39", "040 输出功能40", "041 输出功能41", "042 输出功能42", "043 输出功能43", "044 输出功能44", "045 输出功能45", "046 输出功能46", "047 输出功能47", "048 输出功能48", "049 输出功能49", "050 输出功能50", "051 输出功能51", "052 输出功能52", "053 输出功能53", "054 输出功能54", "055 输出功能55", "056 输出功能56", "057 输出功能57", "058 输出功能58", "059 输出功能59", "060 输出功能60", "061 输出功能61", "062 输出功能62", "063 输出功能63"}
    ''' <summary>
    ''' Sixty-four entries, 000 to 063, each with a three-digit prefix equal to its index; value 0
    ''' leaves the relay unused, and values of 64 or more have no text.
    ''' </summary>
    Public Output_20_TW() As String = {"000 未使用", "001 輸出功能1", "002 輸出功能2", "003 輸出功能3", "004 輸出功能4", "005 輸出功能5", "006 輸出功能6", "007 輸出功能7", "008 輸出功能8", "009 輸出功能9", "010 輸出功能10", "011 輸出功能11", "012 輸出功能12", "013 輸出功能13", "014 輸出功能14", "015 輸出功能15", "016 輸出功能16", "017 輸出功能17", "018 輸出功能18", "019 輸出功能19", "020 輸出功能20", "021 輸出功能21", "022 輸出功能22", "023 輸出功能23", "024 輸出功能24", "025 輸出功能25", "026 輸出功能26", "027 輸出功能27", "028 輸出功能28", "029 輸出功能29", "030 輸出功能30", "031 輸出功能31", "032 輸出功能32", "033 輸出功能33", "034 輸出功能34", "035 輸出功能35", "036 輸出功能36", "037 輸出功能37", "038 輸出功能38", "039 輸出功能39", "040 輸出功能40", "041 輸出功能41", "042 輸出功能42", "043 輸出功能43", "044 輸出功能44", "045 輸出功能45", "046 輸出功能46", "047 輸出功能47", "048 輸出功能48", "049 輸出功能49", "050 輸出功能50", "051 輸出功能51", "052 輸出功能52", "053 輸出功能53", "054 輸出功能54", "055 輸出功能55", "056 輸出功能56", "057 輸出功能57", "058 輸出功能58", "059 輸出功能59", "060 輸出功能60", "061 輸出功能61", "062 輸出功能62", "063 輸出功能63"}
    ''' <summary>
    ''' The English list has the same 64 positions, so a register value picks the same function in
    ''' every language.
    ''' </summary>
    Public Output_20_E() As String = {"000 Not Used", "001 Output Function 1", "002 Output Function 2", "003 Output Function 3", "004 Output Function 4", "005 Output Function 5", "006 Output Function 6", "007 Output Function 7", "008 Output Function 8", "009 Output Function 9", "010 Output Function 10", "011 Output Function 11", "012 Output Function 12", "013 Output Function 13", "014 Output Function 14", "015 Output Function 15", "016 Output Function 16", "017 Output Function 17", "018 Output Function 18", "019 Output Function 19", "020 Output Function 20", "021 Output Function 21", "022 Output Function 22", "023 Output Function 23", "024 Output Function 24", "025 Output Function 25", "026 Output Function 26", "027 Output Function 27", "028 Output Function 28", "029 Output Function 29", "030 Output Function 30", "031 Output Function 31", "032 Output Function 32", "033 Output Function 33", "034 Output Function 34", "035 Output Function 35", "036 Output Function 36", "037 Output Function 37", "038 Output Function 38", "039 Output Function 39", "040 Output Function 40", "041 Output Function 41", "042 Output Function 42", "043 Output Function 43", "044 Output Function 44", "045 Output Function 45", "046 Output Function 46", "047 Output Function 47", "048 Output Function 48", "049 Output Function 49", "050 Output Function 50", "051 Output Function 51", "052 Output Function 52", "053 Output Function 53", "054 Output Function 54", "055 Output Function 55", "056 Output Function 56", "057 Output Function 57", "058 Output Function 58", "059 Output Function 59", "060 Output Function 60", "061 Output Function 61", "062 Output Function 62", "063 Output Function 63"}
    ' Generator states, by register 59.
    Public GensStatus_C() As String = {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    ''' <summary>
    ''' Fifteen states, values 0 to 14, in start-to-stop order: 0 standby, 1 to 8 the start delays
    ''' up to waiting for load, 9 normal running, 10 to 13 the stop delays and 14 fail to stop.
    ''' Example: register 59 reading 3 shows 正在起动, "Cranking" in English. A value above 14 has no
    ''' text.
    ''' </summary>
    Public GensStatus_TW() As String = {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    ''' <summary>
    ''' English state names in the same fifteen positions; entry 12 is the ETS solenoid hold between
    ''' stop idle and waiting for the stop.
    ''' </summary>
    Public GensStatus_E() As String = {"Standby", "Preheat Delay", "Fuel Output Delay", "Cranking", "Crank Rest Delay", "Safety Delay", "Start Idle Delay", "Warming Up", "Wait for Load", "Normal Running", "Cooling Down", "Stop Idle", "ETS Solenoid Hold", "Wait for Stop", "Fail to Stop"}
    ' Event names of the event log, by the record's first word.
    Public History_C() As String = {"00 事件0", "01 事件1", "02 事件2", "03 事件3", "04 事件4", "05 事件5", "06 事件6", "07 事件7", "08 事件8", "09 事件9", "10 事件10", "11 事件11", "12 事件12", "13 事件13", "14 事件14", "15 事件15", "16 事件16", "17 事件17", "18 事件18", "19 事件19", "20 事件20", "21 事件21", "22 事件22", "23 事件23", "24 事件24", "25 事件25", "26 事件26", "27 事件27", "28 事件28", "29 事件29", "30 事件30", "31 事件31", "32 事件32", "33 事件33", "34 事件34", "35 事件35", "36 事件36", "37 事件37", "38 事件38", "39 事件39", "40 事件40", "41 事件41", "42 事件42", "43 事件43", "44 事件44", "45 事件45", "46 事件46", "47 事件47", "48 事件48", "49 事件49", "50 事件50", "51 事件51", "52 事件52", "53 事件53", "54 事件54", "55 事件55", "56 事件56", "57 事件57", "58 事件58", "59 事件59", "60 事件60", "61 事件61", "62 事件62", "63 事件63", "64 事件64", "65 事件65", "66 事件66", "67 事件67", "68 事件68", "69 事件69", "70 事件70", "71 事件71", "72 事件72", "73 事件73", "74 事件74", "75 事件75", "76 事件76", "77 事件77", "78 事件78", "79 事件79", "80 事件80", "81 事件81", "82 事件82", "83 事件83", "84 事件84", "85 事件85", "86 事件86", "87 事件87", "88 事件88", "89 事件89", "90 事件90", "91 事件91", "92 事件92", "93 事件93", "94 事件94", "95 事件95", "96 事件96", "97 事件97", "98 事件98", "99 事件99"}
    ''' <summary>
    ''' One hundred entries, 00 to 99, each with a two-digit prefix equal to its index; a record
    ''' whose first word is 100 or more has no name in these lists.
    ''' </summary>
    Public History_TW() As String = {"00 事件0", "01 事件1", "02 事件2", "03 事件3", "04 事件4", "05 事件5", "06 事件6", "07 事件7", "08 事件8", "09 事件9", "10 事件10", "11 事件11", "12 事件12", "13 事件13", "14 事件14", "15 事件15", "16 事件16", "17 事件17", "18 事件18", "19 事件19", "20 事件20", "21 事件21", "22 事件22", "23 事件23", "24 事件24", "25 事件25", "26 事件26", "27 事件27", "28 事件28", "29 事件29", "30 事件30", "31 事件31", "32 事件32", "33 事件33", "34 事件34", "35 事件35", "36 事件36", "37 事件37", "38 事件38", "39 事件39", "40 事件40", "41 事件41", "42 事件42", "43 事件43", "44 事件44", "45 事件45", "46 事件46", "47 事件47", "48 事件48", "49 事件49", "50 事件50", "51 事件51", "52 事件52", "53 事件53", "54 事件54", "55 事件55", "56 事件56", "57 事件57", "58 事件58", "59 事件59", "60 事件60", "61 事件61", "62 事件62", "63 事件63", "64 事件64", "65 事件65", "66 事件66", "67 事件67", "68 事件68", "69 事件69", "70 事件70", "71 事件71", "72 事件72", "73 事件73", "74 事件74", "75 事件75", "76 事件76", "77 事件77", "78 事件78", "79 事件79", "80 事件80", "81 事件81", "82 事件82", "83 事件83", "84 事件84", "85 事件85", "86 事件86", "87 事件87", "88 事件88", "89 事件89", "90 事件90", "91 事件91", "92 事件92", "93 事件93", "94 事件94", "95 事件95", "96 事件96", "97 事件97", "98 事件98", "99 事件99"}
    ''' <summary>
    ''' The English event list keeps the same hundred positions as History_C and History_TW.
    ''' </summary>
    Public History_E() As String = {"00 Event 0", "01 Event 1", "02 Event 2", "03 Event 3", "04 Event 4", "05 Event 5", "06 Event 6", "07 Event 7", "08 Event 8", "09 Event 9", "10 Event 10", "11 Event 11", "12 Event 12", "13 Event 13", "14 Event 14", "15 Event 15", "16 Event 16", "17 Event 17", "18 Event 18", "19 Event 19", "20 Event 20", "21 Event 21", "22 Event 22", "23 Event 23", "24 Event 24", "25 Event 25", "26 Event 26", "27 Event 27", "28 Event 28", "29 Event 29", "30 Event 30", "31 Event 31", "32 Event 32", "33 Event 33", "34 Event 34", "35 Event 35", "36 Event 36", "37 Event 37", "38 Event 38", "39 Event 39", "40 Event 40", "41 Event 41", "42 Event 42", "43 Event 43", "44 Event 44", "45 Event 45", "46 Event 46", "47 Event 47", "48 Event 48", "49 Event 49", "50 Event 50", "51 Event 51", "52 Event 52", "53 Event 53", "54 Event 54", "55 Event 55", "56 Event 56", "57 Event 57", "58 Event 58", "59 Event 59", "60 Event 60", "61 Event 61", "62 Event 62", "63 Event 63", "64 Event 64", "65 Event 65", "66 Event 66", "67 Event 67", "68 Event 68", "69 Event 69", "70 Event 70", "71 Event 71", "72 Event 72", "73 Event 73", "74 Event 74", "75 Event 75", "76 Event 76", "77 Event 77", "78 Event 78", "79 Event 79", "80 Event 80", "81 Event 81", "82 Event 82", "83 Event 83", "84 Event 84", "85 Event 85", "86 Event 86", "87 Event 87", "88 Event 88", "89 Event 89", "90 Event 90", "91 Event 91", "92 Event 92", "93 Event 93", "94 Event 94", "95 Event 95", "96 Event 96", "97 Event 97", "98 Event 98", "99 Event 99"}

    ' Alarm texts by bit of the alarm bytes of RealTimeByteData: BJn is byte n. The status screen
    ' rewrites the sensor, input and maintenance slots from the configured names on every tick.
    Public BJ1_C() As String = {"报警停机1-0", "报警停机1-1", "报警停机1-2", "报警停机1-3", "报警停机1-4", "报警停机1-5", "报警停机1-6", "报警停机1-7"}
    ''' <summary>
    ''' Each BJ list has 8 entries, entry k belonging to bit k of its byte. Example: in the usual
    ''' numbering, where bit 0 has value 1, alarm byte 1 equal to 5 sets bits 0 and 2, which show
    ''' "Shutdown 1-0" and "Shutdown 1-2".
    ''' </summary>
    Public BJ1_TW() As String = {"報警停機1-0", "報警停機1-1", "報警停機1-2", "報警停機1-3", "報警停機1-4", "報警停機1-5", "報警停機1-6", "報警停機1-7"}
    ''' <summary>
    ''' The English list of byte 1 uses the same bit order as the Chinese ones.
    ''' </summary>
    Public BJ1_E() As String = {"Shutdown 1-0", "Shutdown 1-1", "Shutdown 1-2", "Shutdown 1-3", "Shutdown 1-4", "Shutdown 1-5", "Shutdown 1-6", "Shutdown 1-7"}
    ''' <summary>
    ''' The texts give each byte its severity: bytes 1, 5, 10, 12 and 14 name shutdown alarms, bytes
    ''' 2, 3, 4, 9, 11 and 13 name warnings.
    ''' </summary>
    Public BJ2_C() As String = {"警告2-0", "警告2-1", "警告2-2", "警告2-3", "警告2-4", "警告2-5", "警告2-6", "警告2-7"}
    Public BJ2_TW() As String = {"警告2-0", "警告2-1", "警告2-2", "警告2-3", "警告2-4", "警告2-5", "警告2-6", "警告2-7"}
    Public BJ2_E() As String = {"Warning 2-0", "Warning 2-1", "Warning 2-2", "Warning 2-3", "Warning 2-4", "Warning 2-5", "Warning 2-6", "Warning 2-7"}
    ''' <summary>
    ''' Byte 3 carries warnings, like byte 2, with one entry per bit from 0 to 7.
    ''' </summary>
    Public BJ3_C() As String = {"警告3-0", "警告3-1", "警告3-2", "警告3-3", "警告3-4", "警告3-5", "警告3-6", "警告3-7"}
    Public BJ3_TW() As String = {"警告3-0", "警告3-1", "警告3-2", "警告3-3", "警告3-4", "警告3-5", "警告3-6", "警告3-7"}
    Public BJ3_E() As String = {"Warning 3-0", "Warning 3-1", "Warning 3-2", "Warning 3-3", "Warning 3-4", "Warning 3-5", "Warning 3-6", "Warning 3-7"}
    ''' <summary>
    ''' Byte 4 carries warnings; its eight texts follow bit order 0 to 7.
    ''' </summary>
    Public BJ4_C() As String = {"警告4-0", "警告4-1", "警告4-2", "警告4-3", "警告4-4", "警告4-5", "警告4-6", "警告4-7"}
    Public BJ4_TW() As String = {"警告4-0", "警告4-1", "警告4-2", "警告4-3", "警告4-4", "警告4-5", "警告4-6", "警告4-7"}
    Public BJ4_E() As String = {"Warning 4-0", "Warning 4-1", "Warning 4-2", "Warning 4-3", "Warning 4-4", "Warning 4-5", "Warning 4-6", "Warning 4-7"}
    ''' <summary>
    ''' Byte 5 carries shutdown alarms, the last of the first run of bytes.
    ''' </summary>
    Public BJ5_C() As String = {"报警停机5-0", "报警停机5-1", "报警停机5-2", "报警停机5-3", "报警停机5-4", "报警停机5-5", "报警停机5-6", "报警停机5-7"}
    Public BJ5_TW() As String = {"報警停機5-0", "報警停機5-1", "報警停機5-2", "報警停機5-3", "報警停機5-4", "報警停機5-5", "報警停機5-6", "報警停機5-7"}
    Public BJ5_E() As String = {"Shutdown 5-0", "Shutdown 5-1", "Shutdown 5-2", "Shutdown 5-3", "Shutdown 5-4", "Shutdown 5-5", "Shutdown 5-6", "Shutdown 5-7"}
    ''' <summary>
    ''' No lists exist here for bytes 6 to 8, so the names jump from BJ5 to BJ9; the number in a
    ''' list's name is the alarm byte it describes, not a running count.
    ''' </summary>
    Public BJ9_C() As String = {"警告9-0", "警告9-1", "警告9-2", "警告9-3", "警告9-4", "警告9-5", "警告9-6", "警告9-7"}
    Public BJ9_TW() As String = {"警告9-0", "警告9-1", "警告9-2", "警告9-3", "警告9-4", "警告9-5", "警告9-6", "警告9-7"}
    Public BJ9_E() As String = {"Warning 9-0", "Warning 9-1", "Warning 9-2", "Warning 9-3", "Warning 9-4", "Warning 9-5", "Warning 9-6", "Warning 9-7"}
    ''' <summary>
    ''' Byte 10 carries shutdown alarms, one per bit.
    ''' </summary>
    Public BJ10_C() As String = {"报警停机10-0", "报警停机10-1", "报警停机10-2", "报警停机10-3", "报警停机10-4", "报警停机10-5", "报警停机10-6", "报警停机10-7"}
    Public BJ10_TW() As String = {"報警停機10-0", "報警停機10-1", "報警停機10-2", "報警停機10-3", "報警停機10-4", "報警停機10-5", "報警停機10-6", "報警停機10-7"}
    Public BJ10_E() As String = {"Shutdown 10-0", "Shutdown 10-1", "Shutdown 10-2", "Shutdown 10-3", "Shutdown 10-4", "Shutdown 10-5", "Shutdown 10-6", "Shutdown 10-7"}
    ''' <summary>
    ''' Byte 11 carries warnings, one per bit.
    ''' </summary>
    Public BJ11_C() As String = {"警告11-0", "警告11-1", "警告11-2", "警告11-3", "警告11-4", "警告11-5", "警告11-6", "警告11-7"}
    Public BJ11_TW() As String = {"警告11-0", "警告11-1", "警告11-2", "警告11-3", "警告11-4", "警告11-5", "警告11-6", "警告11-7"}
    Public BJ11_E() As String = {"Warning 11-0", "Warning 11-1", "Warning 11-2", "Warning 11-3", "Warning 11-4", "Warning 11-5", "Warning 11-6", "Warning 11-7"}
    ''' <summary>
    ''' Byte 12 carries shutdown alarms, one per bit.
    ''' </summary>
    Public BJ12_C() As String = {"报警停机12-0", "报警停机12-1", "报警停机12-2", "报警停机12-3", "报警停机12-4", "报警停机12-5", "报警停机12-6", "报警停机12-7"}
    Public BJ12_TW() As String = {"報警停機12-0", "報警停機12-1", "報警停機12-2", "報警停機12-3", "報警停機12-4", "報警停機12-5", "報警停機12-6", "報警停機12-7"}
    Public BJ12_E() As String = {"Shutdown 12-0", "Shutdown 12-1", "Shutdown 12-2", "Shutdown 12-3", "Shutdown 12-4", "Shutdown 12-5", "Shutdown 12-6", "Shutdown 12-7"}
    ''' <summary>
    ''' Byte 13 carries warnings, one per bit.
    ''' </summary>
    Public BJ13_C() As String = {"警告13-0", "警告13-1", "警告13-2", "警告13-3", "警告13-4", "警告13-5", "警告13-6", "警告13-7"}
    Public BJ13_TW() As String = {"警告13-0", "警告13-1", "警告13-2", "警告13-3", "警告13-4", "警告13-5", "警告13-6", "警告13-7"}
    Public BJ13_E() As String = {"Warning 13-0", "Warning 13-1", "Warning 13-2", "Warning 13-3", "Warning 13-4", "Warning 13-5", "Warning 13-6", "Warning 13-7"}
    ''' <summary>
    ''' Byte 14 carries shutdown alarms and is the highest alarm byte that has texts in this module.
    ''' </summary>
    Public BJ14_C() As String = {"报警停机14-0", "报警停机14-1", "报警停机14-2", "报警停机14-3", "报警停机14-4", "报警停机14-5", "报警停机14-6", "报警停机14-7"}
    Public BJ14_TW() As String = {"報警停機14-0", "報警停機14-1", "報警停機14-2", "報警停機14-3", "報警停機14-4", "報警停機14-5", "報警停機14-6", "報警停機14-7"}
    ''' <summary>
    ''' Like every BJ list, it holds exactly eight entries, so bit positions 0 to 7 are the only
    ''' valid indexes.
    ''' </summary>
    Public BJ14_E() As String = {"Shutdown 14-0", "Shutdown 14-1", "Shutdown 14-2", "Shutdown 14-3", "Shutdown 14-4", "Shutdown 14-5", "Shutdown 14-6", "Shutdown 14-7"}

End Module
