''' <summary>
''' The HGM9000 family's controller models. ConfigControl (the model being configured) and
''' MonitoringControl (the model connected) hold one of these; SetCurrentControl and
''' SetMonitoringControl pick the class from the model name. Each carries its name and the option
''' lists the screens and the print-out turn register values into. The input and output function
''' lists are the sibling HGM8510's (part 017), whose numbering the HGM9000 screens share: custom
''' period outputs 1 to 6 and custom combined outputs 1 to 6 first.
''' </summary>
Public Class Controller
    Public ConName As String = ""

    Public Temperature_C() As String = ParaSet.Temperature9320_C
    Public Temperature_TW() As String = ParaSet.Temperature9320_TW
    Public Temperature_E() As String = ParaSet.Temperature9320_E
    Public Pressure_C() As String = ParaSet.Pressure9320_C
    Public Pressure_TW() As String = ParaSet.Pressure9320_TW
    Public Pressure_E() As String = ParaSet.Pressure9320_E
    Public ATSState_C() As String = ParaSet.ATSState_C
    Public ATSState_TW() As String = ParaSet.ATSState_TW
    Public ATSState_E() As String = ParaSet.ATSState_E

    Public Input_C() As String = {"00 用户自定义", "01 保留", "02 报警静音", "03 报警复位", "04 60Hz有效", "05 灯测试", "06 面板按键禁止", _
                                     "07 冗余控制器有效", "08 怠速模式", "09 自动停机禁止", "10 自动开机禁止", "11 定时开机禁止", "12 发电合闸输出禁止", "13 发电合闸状态输入", _
                                     "14 发电带载禁止", "15 市电合闸状态输入", "16 市电带载禁止", "17 自动模式输入", "18 自动模式禁止", "19 静态并联模式", "20 黑起动输入", _
                                     "21 报警停机禁止", "22 仪表模式", "23 非并联模式", "24 保留", "25 保留", "26 温度高停机输入", "27 油压低停机输入", "28 远程开机(带载)", _
                                     "29 远程开机(不带载)", "30 手动开机输入", "31 远程开机(按需)", "32 远程开机(孤岛)", "33 模拟停机按键", "34 模拟手动按键", "35 保留", _
                                     "36 模拟自动按键", "37 模拟起动按键", "38 模拟发电合分闸按键", "39 模拟市电合分闸按键", "40 NEL手动跳闸", "41 NEL手动重连", "42 功率管理模式", _
                                     "43 市电并联模式", "44 主用选择", "45 模拟市电正常", "46 模拟市电异常", "47 选择配置1有效", "48 选择配置2有效", "49 选择配置3有效", _
                                     "50 均衡运行测试", "51 升速输入", "52 降速输入", "53 升压输入", "54 降压输入", "55 保留", "56 水位低停机输入", "57 爆震停机输入", _
                                      "58 燃气泄漏停机输入", "59 DL手动连接", "60 DL手动断开", "61 重载1询问", "62 重载1反馈", "63 重载2询问", "64 重载2反馈", "65 接地开关状态输入", _
                                      "66 自动平时模式", "67 自动战时模式", "68 后处理禁止再生", "69 后处理手动再生", "70 自动平时2模式", _
                                      "71 自动战时2模式", "72 遥控模式", "73 复位维护1时间", "74 复位维护2时间", "75 复位维护3时间", "76 保留", "77 保留", "78 手动模式输入", "79 自动模式输入", "80 停机模式输入", "81 Modbus通信控制禁止", "82 保留", "83 保留", "84 保留", "85 保留", "86 保留", "87 保留", "88 保留", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 保留"}
    Public Input_TW() As String = {"00 用戶自定義", "01 保留", "02 報警靜音", "03 報警複位", "04 60Hz有效", "05 燈測試", "06 面板按鍵禁止", _
         "07 冗餘控制器有效", "08 怠速模式", "09 自動停機禁止", "10 自動開機禁止", "11 定時開機禁止", "12 發電合閘輸出禁止", "13 發電合閘狀態輸入", _
        "14 發電帶載禁止", "15 市電合閘狀態輸入", "16 市電帶載禁止", "17 自動模式輸入", "18 自動模式禁止", "19 靜態並聯模式", "20 黑起動輸入", _
         "21 報警停機禁止", "22 儀錶模式", "23 非並聯模式", "24 保留", "25 保留", "26 溫度高停機輸入", "27 油壓低停機輸入", "28 遠程開機(帶載)", _
        "29 遠程開機(不帶載)", "30 手動開機輸入", "31 遠程開機(按需)", "32 遠程開機(孤島)", "33 模擬停機按鍵", "34 模擬手動按鍵", "35 保留", _
        "36 模擬自動按鍵", "37 模擬起動按鍵", "38 模擬發電合分閘按鍵", "39 模擬市電合分閘按鍵", "40 NEL手動跳閘", "41 NEL手動重連", "42 功率管理模式", _
        "43 市電並聯模式", "44 主用選擇", "45 模擬市電正常", "46 模擬市電異常", "47 選擇配置1有效", "48 選擇配置2有效", "49 選擇配置3有效", _
        "50 均衡運行測試", "51 升速輸入", "52 降速輸入", "53 升壓輸入", "54 降壓輸入", "55 保留", "56 水位低停機輸入", "57 爆震停機輸入", _
        "58 燃氣洩漏停機輸入", "59 DL手動連接", "60 DL手動斷開", "61 重載1詢問", "62 重載1反饋", "63 重載2詢問", "64 重載2反饋", "65 接地開關狀態輸入", _
        "66 自動平時模式", "67 自動戰時模式", "68 後處理禁止再生", "69 後處理手動再生", "70 自動平時2模式", _
        "71 自動戰時2模式", "72 遙控模式", "73 複位維護1時間", "74 複位維護2時間", "75 複位維護3時間", "76 保留", "77 保留", "78 手動模式輸入", "79 自動模式輸入", "80 停機模式輸入", "81 Modbus通信控制禁止", "82 保留", "83 保留", "84 保留", "85 保留", "86 保留", "87 保留", "88 保留", "89 保留", "90 保留", "91 保留", "92 保留", "93 保留", "94 保留", "95 保留", "96 保留", "97 保留", "98 保留", "99 保留"}
    Public Input_E() As String = {"00 User Configured", "01 Reserved", "02 Alarm Mute", "03 Reset Alarm", "04 60Hz Active", "05 Lamp Test", "06 Panel Lock", _
                                     "07 Redundancy Active", "08 Idle Speed Active", _
                                     "09 Auto Stop Inhibit ", "10 Auto Start Inhibit ", "11 Scheduled Inhibit ", "12 Gen Close Inhibit", "13 Gen Closed Aux ", "14 Gen Load Inhibit ", _
                                    "15 Mains Closed Aux", "16 Mains Load Inhibit", "17 Auto Mode Lock", "18 Auto Mode Inhibit", "19 Static Parallel", "20 Black Start Input", "21 Alarm Stop Inhibit", "22 Instrument Mode", "23 Non-parallel Mode", "24 Reserved", "25 Reserved", "26 High Temp Shutdown", "27 Low OP Shutdown", _
                                    "28 RemoteStart OnLoad", "29 RemoteStart OffLoad", "30 Manual Start Aux ", "31 RemoteStart Demand", "32 RemoteStart Island", _
                                    "33 Simulate Stop Btn", "34 Simulate Manual Btn", "35 Reserved", "36 Simulate Auto Btn", "37 Simulate Start Btn", "38 Simulate G-Load Btn", "39 Simulate M-Load Btn", _
                                    "40 NEL Manual Trip", "41 NEL Manual Recon", "42 Power Manager Mode", "43 Mains Parallel Mode", "44 First Priority", "45 Aux Mains OK", "46 Aux Mains Fail", _
                                    "47 Alternative Config1", "48 Alternative Config2", "49 Alternative Config3", "50 Balance Test", "51 Speed Raise", "52 Speed Drop", "53 Voltage Raise", _
                                    "54 Voltage Drop", "55 Reserved", "56 Low Coolant Level", "57 Detonation Shutdown", "58 Gas Leak Shutdown", "59 DL Manual Connect", "60 DL Manual Trip", "61 HC1 Request", "62 HC1 Feedback", "63 HC2 Request", "64 HC2 Feedback", "65 GroundRelay Closed", _
                                     "66 Auto Normal Mode", "67 Auto War Mode", "68 After Regen Inhibit", "69 After Regen Force", "70 Auto Normal Mode 2", _
                                    "71 Auto War Mode 2", "72 Remote Mode", "73 Reset Maintenance 1", "74 Reset Maintenance 2", "75 Reset Maintenance 3", "76 Reserved", "77 Reserved", "78 Manual Mode", "79 Auto Mode", "80 Stop Mode", "81 Modbus Control Off", "82 Reserved", "83 Reserved", "84 Reserved", "85 Reserved", "86 Reserved", "87 Reserved", "88 Reserved", "89 Reserved", "90 Reserved", "91 Reserved", "92 Reserved", "93 Reserved", "94 Reserved", "95 Reserved", "96 Reserved", "97 Reserved", "98 Reserved", "99 Reserved"}

    Public Output_C() As String = {"000 未使用", "001 自定义时间段输出1", "002 自定义时间段输出2", "003 自定义时间段输出3", "004 自定义时间段输出4", _
                                      "005 自定义时间段输出5", "006 自定义时间段输出6", "007 自定义组合输出1", "008 自定义组合输出2", "009 自定义组合输出3", _
                                      "010 自定义组合输出4", "011 自定义组合输出5", "012 自定义组合输出6", "013 保留", "014 保留", "015 燃气加浓控制", "016 燃气点火控制", "017 风门控制", _
                                      "018 音响报警", "019 百叶窗控制", "020 燃油泵控制", "021 加热器控制", "022 冷却器控制", "023 预供燃油输出", _
                                      "024 发电机充磁输出", "025 机油预润滑输出", "026 遥控输出", "027 保留", "028 同步指示", "029 发电合闸输出", "030 发电分闸输出", _
                                      "031 市电合闸输出", "032 市电分闸输出", "033 起动继电器输出", "034 燃油继电器输出", "035 怠速控制", "036 升速输出", "037 降速输出", _
                                      "038 得电停机控制", "039 脉冲降速输出", "040 ECU停机", "041 ECU电源", "042 脉冲升速输出", "043 起动成功输出", "044 发电正常输出", _
                                      "045 发电允许带载", "046 市电正常输出", "047 正在同步", "048 公共报警", "049 公共跳闸停机报警", "050 公共停机报警", _
                                      "051 公共跳闸不停机报警", "052 公共警告报警", "053 公共闭锁报警", "054 电池电压过高", "055 电池电压过低", "056 充电失败", _
                                      "057 公共安全停机报警", "058 公共安全跳闸报警", "059 保留", "060 ECU警告报警", "061 ECU停机报警", "062 ECU通信失败", "063 PWM升压输出", _
                                      "064 PWM降压输出", "065 PWM升速输出", "066 PWM降速输出", "067 保留", "068 保留", "069 输入口1有效", "070 输入口2有效", _
                                      "071 输入口3有效", "072 输入口4有效", "073 输入口5有效", "074 输入口6有效", "075 输入口7有效", "076 输入口8有效", _
                                      "077 输入口9有效", "078 输入口10有效", "079 输入口11有效", "080 输入口12有效", "081 扩展开关输入1有效", "082 扩展开关输入2有效", _
                                      "083 扩展开关输入3有效", "084 扩展开关输入4有效", "085 扩展开关输入5有效", "086 扩展开关输入6有效", "087 扩展开关输入7有效", _
                                      "088 扩展开关输入8有效", "089 扩展开关输入9有效", "090 扩展开关输入10有效", "091 扩展开关输入11有效", "092 扩展开关输入12有效", _
                                      "093 扩展开关输入13有效", "094 扩展开关输入14有效", "095 扩展开关输入15有效", "096 扩展开关输入16有效", "097 保留", "098 保留", _
                                      "099 紧急停机报警", "100 起动失败报警", "101 停机失败警告", "102 欠速警告", "103 欠速报警", "104 超速警告", "105 超速报警", _
                                      "106 保留", "107 保留", "108 保留", "109 发电过频警告", "110 发电过频报警", "111 发电过压警告", "112 发电过压报警", _
                                      "113 发电欠频警告", "114 发电欠频报警", "115 发电欠压警告", "116 发电欠压报警", "117 发电缺相", "118 发电逆相序", "119 过功率警告", _
                                      "120 过功率报警", "121 逆功率警告", "122 逆功率报警", "123 过流警告", "124 过流报警", "125 无市电", "126 市电过频", "127 市电过压", "128 市电欠频", _
                                      "129 市电欠压", "130 市电相序错误", "131 市电缺相", "132 保留", "133 保留", "134 NEL1跳闸", "135 NEL2跳闸", "136 NEL3跳闸", _
                                      "137 保留", "138 可编程传感器1高警告", "139 可编程传感器1低警告", "140 可编程传感器1高报警", "141 可编程传感器1低报警", _
                                      "142 可编程传感器2高警告", "143 可编程传感器2低警告", "144 可编程传感器2高报警", "145 可编程传感器2低报警", _
                                      "146 可编程传感器3高警告", "147 可编程传感器3低警告", "148 可编程传感器3高报警", "149 可编程传感器3低报警", _
                                      "150 可编程传感器4高警告", "151 可编程传感器4低警告", "152 可编程传感器4高报警", "153 可编程传感器4低报警", _
                                      "154 可编程传感器5高警告", "155 可编程传感器5低警告", "156 可编程传感器5高报警", "157 可编程传感器5低报警", _
                                      "158 可编程传感器6高警告", "159 可编程传感器6低警告", "160 可编程传感器6高报警", "161 可编程传感器6低报警", _
                                      "162 扩展1传感15高报警", "163 扩展1传感15高警告", "164 扩展1传感15低报警", "165 扩展1传感15低警告", _
                                      "166 扩展1传感16高报警", "167 扩展1传感16高警告", "168 扩展1传感16低报警", "169 扩展1传感16低警告", _
                                      "170 扩展1传感17高报警", "171 扩展1传感17高警告", "172 扩展1传感17低报警", "173 扩展1传感17低警告", _
                                      "174 扩展1传感18高报警", "175 扩展1传感18高警告", "176 扩展1传感18低报警", "177 扩展1传感18低警告", _
                                      "178 扩展1传感19高报警", "179 扩展1传感19高警告", "180 扩展1传感19低报警", "181 扩展1传感19低警告", _
                                      "182 扩展1传感20高报警", "183 扩展1传感20高警告", "184 扩展1传感20低报警", "185 扩展1传感20低警告", _
                                      "186 扩展1传感21高报警", "187 扩展1传感21高警告", "188 扩展1传感21低报警", "189 扩展1传感21低警告", _
                                       "190 扩展1传感22高报警", "191 扩展1传感22高警告", "192 扩展1传感22低报警", "193 扩展1传感22低警告", _
                                      "194 扩展1传感23高报警", "195 扩展1传感23高警告", "196 扩展1传感23低报警", "197 扩展1传感23低警告", _
            "198 扩展1传感24高报警", "199 扩展1传感24高警告", "200 扩展1传感24低报警", "201 扩展1传感24低警告", _
            "202 AIN8传感1高报警", "203 AIN8传感1高警告", "204 AIN8传感1低报警", "205 AIN8传感1低警告", _
            "206 AIN8传感2高报警", "207 AIN8传感2高警告", "208 AIN8传感2低报警", "209 AIN8传感2低警告", _
            "210 AIN8传感3高报警", "211 AIN8传感3高警告", "212 AIN8传感3低报警", "213 AIN8传感3低警告", _
            "214 AIN8传感4高报警", "215 AIN8传感4高警告", "216 AIN8传感4低报警", "217 AIN8传感4低警告", _
                                      "218 保留", "219 保留", "220 DL1连接", "221 DL2连接", "222 DL3连接", _
                                      "223 接地开关输出", "224 冗余控制器有效", "225 重载1应答", "226 重载2应答", "227 保留", "228 保留", "229 系统在遥控模式", _
                                      "230 系统在停机模式", "231 系统在手动模式", "232 系统在试机模式", "233 系统在自动模式", "234 发电带载指示", "235 市电带载指示", _
                                          "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", _
                                      "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                       "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                      "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                       "280 输入口13有效", "281 输入口14有效", "282 输入口15有效", "283 输入口16有效", "284 输入口17有效", _
                                      "285 输入口18有效", "286 输入口19有效", "287 输入口20有效", "288 输入口21有效", "289 输入口22有效", "290 输入口23有效", _
                                      "291 输入口24有效", "292 输入口25有效", "293 输入口26有效", _
                                      "294 ECU水温高警告", "295 ECU水温低警告", "296 ECU水温高报警", "297 ECU水温低报警", _
                     "298 ECU油压高警告", "299 ECU油压低警告", "300 ECU油压高报警", "301 ECU油压低报警", _
                "302 可编程传感器1开路", "303 可编程传感器2开路", "304 可编程传感器3开路", "305 可编程传感器4开路", "306 可编程传感器5开路", "307 可编程传感器6开路", "308 保留", "309 保留"}


    Public Output_TW() As String = {"000 未使用", "001 自定義時間段輸出1", "002 自定義時間段輸出2", "003 自定義時間段輸出3", "004 自定義時間段輸出4", _
                                       "005 自定義時間段輸出5", "006 自定義時間段輸出6", "007 自定義組合輸出1", "008 自定義組合輸出2", "009 自定義組合輸出3", _
                                       "010 自定義組合輸出4", "011 自定義組合輸出5", "012 自定義組合輸出6", "013 保留", "014 保留", "015 燃氣加濃控制", "016 燃氣點火控制", "017 風門控制", _
                                       "018 音響報警", "019 百葉窗控制", "020 燃油泵控制", "021 加熱器控制", "022 冷卻器控制", "023 預供燃油輸出", _
                                       "024 發電機充磁輸出", "025 機油預潤滑輸出", "026 遙控輸出", "027 保留", "028 同步指示", "029 發電合閘輸出", "030 發電分閘輸出", _
                                       "031 市電合閘輸出", "032 市電分閘輸出", "033 起動繼電器輸出", "034 燃油繼電器輸出", "035 怠速控制", "036 升速輸出", "037 降速輸出", _
                                       "038 得電停機控制", "039 脈衝降速輸出", "040 ECU停機", "041 ECU電源", "042 脈衝升速輸出", "043 起動成功輸出", "044 發電正常輸出", _
                                       "045 發電允許帶載", "046 市電正常輸出", "047 正在同步", "048 公共報警", "049 公共跳閘停機報警", "050 公共停機報警", _
                                       "051 公共跳閘不停機報警", "052 公共警告報警", "053 公共閉鎖報警", "054 電池電壓過高", "055 電池電壓過低", "056 充電失敗", _
                                       "057 公共安全停機報警", "058 公共安全跳閘報警", "059 保留", "060 ECU警告報警", "061 ECU停機報警", "062 ECU通信失敗", "063 PWM升壓輸出", _
                                       "064 PWM降壓輸出", "065 PWM升速輸出", "066 PWM降速輸出", "067 保留", "068 保留", "069 輸入口1有效", "070 輸入口2有效", _
                                       "071 輸入口3有效", "072 輸入口4有效", "073 輸入口5有效", "074 輸入口6有效", "075 輸入口7有效", "076 輸入口8有效", _
                                       "077 輸入口9有效", "078 輸入口10有效", "079 輸入口11有效", "080 輸入口12有效", "081 擴展開關輸入1有效", "082 擴展開關輸入2有效", _
                                       "083 擴展開關輸入3有效", "084 擴展開關輸入4有效", "085 擴展開關輸入5有效", "086 擴展開關輸入6有效", "087 擴展開關輸入7有效", _
                                       "088 擴展開關輸入8有效", "089 擴展開關輸入9有效", "090 擴展開關輸入10有效", "091 擴展開關輸入11有效", "092 擴展開關輸入12有效", _
                                       "093 擴展開關輸入13有效", "094 擴展開關輸入14有效", "095 擴展開關輸入15有效", "096 擴展開關輸入16有效", "097 保留", "098 保留", _
                                       "099 緊急停機報警", "100 起動失敗報警", "101 停機失敗警告", "102 欠速警告", "103 欠速報警", "104 超速警告", "105 超速報警", _
                                       "106 保留", "107 保留", "108 保留", "109 發電過頻警告", "110 發電過頻報警", "111 發電過壓警告", "112 發電過壓報警", _
                                       "113 發電欠頻警告", "114 發電欠頻報警", "115 發電欠壓警告", "116 發電欠壓報警", "117 發電缺相", "118 發電逆相序", "119 過功率警告", _
                                       "120 過功率報警", "121 逆功率警告", "122 逆功率報警", "123 過流警告", "124 過流報警", "125 無市電", "126 市電過頻", "127 市電過壓", "128 市電欠頻", _
                                       "129 市電欠壓", "130 市電相序錯誤", "131 市電缺相", "132 保留", "133 保留", "134 NEL1跳閘", "135 NEL2跳閘", "136 NEL3跳閘", _
                                       "137 保留", "138 可編程傳感器1高警告", "139 可編程傳感器1低警告", "140 可編程傳感器1高報警", "141 可編程傳感器1低報警", _
                                       "142 可編程傳感器2高警告", "143 可編程傳感器2低警告", "144 可編程傳感器2高報警", "145 可編程傳感器2低報警", _
                                       "146 可編程傳感器3高警告", "147 可編程傳感器3低警告", "148 可編程傳感器3高報警", "149 可編程傳感器3低報警", _
                                       "150 可編程傳感器4高警告", "151 可編程傳感器4低警告", "152 可編程傳感器4高報警", "153 可編程傳感器4低報警", _
                                       "154 可編程傳感器5高警告", "155 可編程傳感器5低警告", "156 可編程傳感器5高報警", "157 可編程傳感器5低報警", _
                                       "158 可編程傳感器6高警告", "159 可編程傳感器6低警告", "160 可編程傳感器6高報警", "161 可編程傳感器6低報警", _
                                       "162 擴展1傳感15高報警", "163 擴展1傳感15高警告", "164 擴展1傳感15低報警", "165 擴展1傳感15低警告", _
                                       "166 擴展1傳感16高報警", "167 擴展1傳感16高警告", "168 擴展1傳感16低報警", "169 擴展1傳感16低警告", _
                                       "170 擴展1傳感17高報警", "171 擴展1傳感17高警告", "172 擴展1傳感17低報警", "173 擴展1傳感17低警告", _
                                       "174 擴展1傳感18高報警", "175 擴展1傳感18高警告", "176 擴展1傳感18低報警", "177 擴展1傳感18低警告", _
                                       "178 擴展1傳感19高報警", "179 擴展1傳感19高警告", "180 擴展1傳感19低報警", "181 擴展1傳感19低警告", _
                                       "182 擴展1傳感20高報警", "183 擴展1傳感20高警告", "184 擴展1傳感20低報警", "185 擴展1傳感20低警告", _
                                       "186 擴展1傳感21高報警", "187 擴展1傳感21高警告", "188 擴展1傳感21低報警", "189 擴展1傳感21低警告", _
                                        "190 擴展1傳感22高報警", "191 擴展1傳感22高警告", "192 擴展1傳感22低報警", "193 擴展1傳感22低警告", _
                                       "194 擴展1傳感23高報警", "195 擴展1傳感23高警告", "196 擴展1傳感23低報警", "197 擴展1傳感23低警告", _
            "198 擴展1傳感24高報警", "199 擴展1傳感24高警告", "200 擴展1傳感24低報警", "201 擴展1傳感24低警告", _
                       "202 AIN8傳感1高報警", "203 AIN8傳感1高警告", "204 AIN8傳感1低報警", "205 AIN8傳感1低警告", _
            "206 AIN8傳感2高報警", "207 AIN8傳感2高警告", "208 AIN8傳感2低報警", "209 AIN8傳感2低警告", _
            "210 AIN8傳感3高報警", "211 AIN8傳感3高警告", "212 AIN8傳感3低報警", "213 AIN8傳感3低警告", _
            "214 AIN8傳感4高報警", "215 AIN8傳感4高警告", "216 AIN8傳感4低報警", "217 AIN8傳感4低警告", _
                                       "218 保留", "219 保留", "220 DL1連接", "221 DL2連接", "222 DL3連接", _
                                       "223 接地開關輸出", "224 冗餘控制器有效", "225 重載1應答", "226 重載2應答", "227 保留", "228 保留", "229 系統在遙控模式", _
                                       "230 系統在停機模式", "231 系統在手動模式", "232 系統在試機模式", "233 系統在自動模式", "234 發電帶載指示", "235 市電帶載指示", _
                                       "236 保留", "237 保留", "238 保留", "239 保留", "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", _
                                      "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", _
                                       "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", _
                                       "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                       "280 輸入口13有效", "281 輸入口14有效", "282 輸入口15有效", "283 輸入口16有效", "284 輸入口17有效", _
                                       "285 輸入口18有效", "286 輸入口19有效", "287 輸入口20有效", "288 輸入口21有效", "289 輸入口22有效", "290 輸入口23有效", _
                                       "291 輸入口24有效", "292 輸入口25有效", "293 輸入口26有效", _
                                       "294 ECU水溫高警告", "295 ECU水溫低警告", "296 ECU水溫高報警", "297 ECU水溫低報警", _
                      "298 ECU油壓高警告", "299 ECU油壓低警告", "300 ECU油壓高報警", "301 ECU油壓低報警", _
                 "302 可編程傳感器1開路", "303 可編程傳感器2開路", "304 可編程傳感器3開路", "305 可編程傳感器4開路", "306 可編程傳感器5開路", "307 可編程傳感器6開路", "308 保留", "309 保留"}


    Public Output_E() As String = {"000 Not Used", "001 Custom Period 1", "002 Custom Period 2", "003 Custom Period 3", "004 Custom Period 4", _
                                      "005 Custom Period 5", "006 Custom Period 6", "007 Custom Combined 1", "008 Custom Combined 2", "009 Custom Combined 3", _
                                      "010 Custom Combined 4", "011 Custom Combined 5", "012 Custom Combined 6", "013 Reserved", "014 Reserved", "015 Gas Choke On", "016 Gas Ignition", "017 Air Flap Control", _
                                        "018 Audible Alarm", "019 Louver Control", "020 Fuel Pump Control", "021 Heater Control", "022 Cooler Control", "023 Reserved", _
                                       "024 Generator Excite ", "025 Pre-lubricate", "026 Remote Control ", "027 Reserved", "028 Sync Indication ", "029 Close Gen Output", "030 Open Gen Output", _
                                        "031 Close Mains Output", "032 Open Mains Output", "033 Start Relay", "034 Fuel Relay", "035 Idle Control", "036 Speed Raise Relay", "037 Speed Drop Relay", _
                                        "038 Energise to Stop", "039 Speed Drop Pulse", "040 ECU Stop", "041 ECU Power Supply", "042 Speed Raise Pulse  ", "043 Crank Success", "044 Generator OK", _
                                         "045 Generator Available", "046 Mains OK", "047 Synchronizing", "048 Common Alarm", "049 Common Trip and Stop ", "050 Common Shutdown ", _
                                       "051 Common Trip ", "052 Common Warning", "053 Common Block", "054 Battery Over Volt", "055 Battery Under Volt", "056 Charge Alt Failure", _
                                         "057 Common Safety Stop", "058 Common Safety Trip", "059 Reserved", "060 ECU Warning", "061 ECU Shutdown", "062 ECU Com Fail", "063 PWM Voltage Raise", _
                                        "064 PWM Voltage Drop", "065 PWM Speed Raise", "066 PWM Speed Drop", "067 Reserved", "068 Reserved", "069 Input 1 Active", "070 Input 2 Active", _
                                       "071 Input 3 Active", "072 Input 4 Active", "073 Input 5 Active", "074 Input 6 Active", "075 Input 7 Active", "076 Input 8 Active", _
                                       "077 Input 9 Active", "078 Input 10 Active", "079 Input 11 Active", "080 Input 12 Active", "081 Exp DI Input 1", "082 Exp DI Input 2", _
                                       "083 Exp DI Input 3", "084 Exp DI Input 4", "085 Exp DI Input 5", "086 Exp DI Input 6", "087 Exp DI Input 7", _
                                       "088 Exp DI Input 8", "089 Exp DI Input 9", "090 Exp DI Input 10", "091 Exp DI Input 11", "092 Exp DI Input 12", _
                                       "093 Exp DI Input 13", "094 Exp DI Input 14", "095 Exp DI Input 15", "096 Exp DI Input 16", "097 Reserved", "098 Reserved", _
                                       "099 Emergency Stop", "100 Fail to Start", "101 Fail to stop", "102 Under Speed Warn", "103 Under Speed Alarm", "104 Over Speed Warn", "105 Over Speed Alarm", _
                                       "106 Reserved", "107 Reserved", "108 Reserved", "109 Gen OverFreq Warn", "110 Gen OverFreq Alarm", "111 Gen OverVolt Warn", "112 Gen OverVolt Alarm", _
                                       "113 Gen UnderFreq Warn", "114 Gen UnderFreq Alarm", "115 Gen UnderVolt Warn", "116 Gen UnderVolt Alarm", "117 Gen Loss Of Phase", "118 Gen PhaseSeq Wrong", "119 Over Power Warn", _
                                       "120 Over Power Alarm", "121 Reverse Power Warn", "122 Reverse Power Alarm", "123 Over Current Warn", "124 Over Current Alarm", "125 Mains Inactive", "126 Mains Over Freq", "127 Mains Over Volt", "128 Mains Under Freq", _
                                       "129 Mains Under Volt", "130 Mains Phase Seq Wrong", "131 Mains Loss Phase", "132 Reserved", "133 Reserved", "134 NEL1 Trip", "135 NEL2 Trip", "136 NEL3 Trip", _
                                       "137 Reserved", "138 Flex 1 High Warn", "139 Flex 1 Low Warn", "140 Flex 1 high Alarm", "141 Flex 1 Low Alarm", _
                                       "142 Flex 2 High Warn", "143 Flex 2 Low Warn", "144 Flex 2 high Alarm", "145 Flex 2 Low Alarm", _
                                       "146 Flex 3 High Warn", "147 Flex 3 Low Warn", "148 Flex 3 high Alarm", "149 Flex 3 Low Alarm", _
                                       "150 Flex 4 High Warn", "151 Flex 4 Low Warn", "152 Flex 4 high Alarm", "153 Flex 4 Low Alarm", _
                                       "154 Flex 5 High Warn", "155 Flex 5 Low Warn", "156 Flex 5 high Alarm", "157 Flex 5 Low Alarm", _
                                       "158 Flex 6 High Warn", "159 Flex 6 Low Warn", "160 Flex 6 high Alarm", "161 Flex 6 Low Alarm", _
                                       "162 Exp1Ch15 High Alarm", "163 Exp1Ch15 High Warn", "164 Exp1Ch15 Low Alarm", "165 Exp1Ch15 Low Warn", _
                                       "166 Exp1Ch16 High Alarm", "167 Exp1Ch16 High Warn", "168 Exp1Ch16 Low Alarm", "169 Exp1Ch16 Low Warn", _
                                       "170 Exp1Ch17 High Alarm", "171 Exp1Ch17 High Warn", "172 Exp1Ch17 Low Alarm", "173 Exp1Ch17 Low Warn", _
                                       "174 Exp1Ch18 High Alarm", "175 Exp1Ch18 High Warn", "176 Exp1Ch18 Low Alarm", "177 Exp1Ch18 Low Warn", _
                                       "178 Exp1Ch19 High Alarm", "179 Exp1Ch19 High Warn", "180 Exp1Ch19 Low Alarm", "181 Exp1Ch19 Low Warn", _
                                       "182 Exp1Ch20 High Alarm", "183 Exp1Ch20 High Warn", "184 Exp1Ch20 Low Alarm", "185 Exp1Ch20 Low Warn", _
                                       "186 Exp1Ch21 High Alarm", "187 Exp1Ch21 High Warn", "188 Exp1Ch21 Low Alarm", "189 Exp1Ch21 Low Warn", _
                                       "190 Exp1Ch22 High Alarm", "191 Exp1Ch22 High Warn", "192 Exp1Ch22 Low Alarm", "193 Exp1Ch22 Low Warn", _
                                       "194 Exp1Ch23 High Alarm", "195 Exp1Ch23 High Warn", "196 Exp1Ch23 Low Alarm", "197 Exp1Ch23 Low Warn", _
                                       "198 Exp1Ch24 High Alarm", "199 Exp1Ch24 High Warn", "200 Exp1Ch24 Low Alarm", "201 Exp1Ch24 Low Warn", _
                                       "202 AIN8Ch1 High Alarm", "203 AIN8Ch1 High Warn", "204 AIN8Ch1 Low Alarm", "205 AIN8Ch1 Low Warn", "206 AIN8Ch2 High Alarm", "207 AIN8Ch2 High Warn", "208 AIN8Ch2 Low Alarm", "209 AIN8Ch2 Low Warn", "210 AIN8Ch3 High Alarm", "211 AIN8Ch3 High Warn", "212 AIN8Ch3 Low Alarm", "213 AIN8Ch3 Low Warn", "214 AIN8Ch4 High Alarm", "215 AIN8Ch4 High Warn", "216 AIN8Ch4 Low Alarm", "217 AIN8Ch4 Low Warn", "218 Reserved", "219 Reserved", "220 DL1 Connect", "221 DL2 Connect", "222 DL3 Connect", _
                                       "223 GroundRelay Output", "224 Redundancy Active", "225 HC1 ACK Output", "226 HC2 ACK Output", "227 Reserved", "228 Reserved", "229 Remote Mode", _
                                       "230 Stop Mode", "231 Manual Mode", "232 Reserved", "233 Auto Mode", "234 Generator Load", "235 Mains Load", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved", _
                                       "240 PLC Flag 1", "241 PLC Flag 2", "242 PLC Flag 3", "243 PLC Flag 4", "244 PLC Flag 5", "245 PLC Flag 6", "246 PLC Flag 7", "247 PLC Flag 8", "248 PLC Flag 9", "249 PLC Flag 10", "250 PLC Flag 11", "251 PLC Flag 12", "252 PLC Flag 13", "253 PLC Flag 14", "254 PLC Flag 15", "255 PLC Flag 16", "256 PLC Flag 17", _
                                       "257 PLC Flag 18", "258 PLC Flag 19", "259 PLC Flag 20", "260 PLC Flag 21", "261 PLC Flag 22", "262 PLC Flag 23", "263 PLC Flag 24", "264 PLC Flag 25", "265 PLC Flag 26", "266 PLC Flag 27", "267 PLC Flag 28", "268 PLC Flag 29", "269 PLC Flag 30", "270 PLC Flag 31", "271 PLC Flag 32", "272 PLC Flag 33", "273 PLC Flag 34", "274 PLC Flag 35", "275 PLC Flag 36", "276 PLC Flag 37", "277 PLC Flag 38", "278 PLC Flag 39", "279 PLC Flag 40", _
                                       "280 Input 13 Active", "281 Input 14 Active", "282 Input 15 Active", "283 Input 16 Active", "284 Input 17 Active", _
                                       "285 Input 18 Active", "286 Input 19 Active", "287 Input 20 Active", "288 Input 21 Active", "289 Input 22 Active", "290 Input 23 Active", _
                                       "291 Input 24 Active", "292 Input 25 Active", "293 Input 26 Active", _
                                       "294 ECU High Water Temp. Warn", "295 ECU Low Water Temp. Warn", "296 ECU High Water Temp. Alarm", "297 ECU Low Water Temp. Alarm", _
                                       "298 ECU High Oil Pressure Warn", "299 ECU Oil Pressure Warn ", "300 ECU High Oil Pressure Alarm", "301 ECU Low Oil Pressure Alarm", _
                                       "302 Flex 1 Open", "303 Flex 2 Open", "304 Flex 3 Open", "305 Flex 4 Open", "306 Flex 5 Open", "307 Flex 6 Open", "308 Reserved", "309 Reserved"}


    Public Sub New()
    End Sub

    Public Sub New(ByVal Name As String)
        ConName = Name
    End Sub

    ''' <summary>
    ''' Prints the configuration of the model being configured, as the main window prints it.
    ''' </summary>
    Public Shared Sub PrintConfig()
        FrmMain.printButton_Click()
    End Sub
End Class

''' <summary>HGM9210, HGM9220, HGM9310, HGM9320, HGM9410 and HGM9420.</summary>
Public Class HGM94XX
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

''' <summary>HGM9510 and HGM9520.</summary>
Public Class HGM95XX
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

''' <summary>HGM9610 and HGM9620.</summary>
Public Class HGM96XX
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

Public Class HGM9560
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

Public Class HGM9580
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

''' <summary>HGM9310MPU(CAN) and HGM9320MPU(CAN).</summary>
Public Class HGM93XXMPU
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

''' <summary>HGM9120.</summary>
Public Class HGM91XX
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class

''' <summary>HGM9530 and HGM9540.</summary>
Public Class HGM9530_40
    Inherits Controller
    Public Sub New(ByVal Name As String)
        MyBase.New(Name)
    End Sub
End Class
