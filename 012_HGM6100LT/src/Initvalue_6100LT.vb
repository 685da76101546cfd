''' <summary>
''' Builds factory default tables for seven configuration blocks and wraps each one in a BigConfig.
''' SetInitvalue writes every element of six module-level UInt16 arrays, and the first seven of
''' InitValue_Config_2100, by direct index, so the order of assignments inside a block does not
''' matter. Only after all the arrays are filled does it construct the BigConfig objects and store
''' them in the matching Define_6100LT fields. Each constructor gets the array, the Addr_Config_
''' member of Mod_Enum_6100LT with the same suffix, the element count and a name. A later call
''' rewrites the defaults and replaces all seven BigConfig fields.
''' </summary>
Module Initvalue_6100LT
    ''开机主界面，如果没有初始化，首先初始化
    ''在开机时候，是先读遥信位置，才读16个遥信内容

    Public InitValue_Config_1000(83) As UInt16
    ''' <summary>
    ''' As with the array above, each bound here is one less than the count passed to BigConfig at
    ''' the end of SetInitvalue (83/84, 47/48, 84/85, 120/121, 25/26, 66/67, 19/20), so a resized
    ''' table needs its count changed as well to keep that pairing.
    ''' </summary>
    Public InitValue_Config_1106(47) As UInt16
    Public InitValue_Config_2000(84) As UInt16
    Public InitValue_Config_3000(120) As UInt16
    Public InitValue_Config_4000(25) As UInt16
    Public InitValue_Config_4700(66) As UInt16
    ''' <summary>
    ''' Sized for 20 words, but SetInitvalue assigns only indices 0 to 6, so 7 to 19 hold the UInt16
    ''' default of 0 on first use and are not reset by a later call.
    ''' </summary>
    Public InitValue_Config_2100(19) As UInt16

    ''描述：设置初值，包括整定件初值
    ''入口参数：无，直接在全局变量中读写
    ''出口参数：无，直接在全局变量中读写  
    Public Sub SetInitvalue()    '设置初值
        '_________________________________________________________
        ''0x03E8
        InitValue_Config_1000(0) = &HA
        ' Values in this block are hex literals; for example &HB8 is 184 and &H114 is 276,
        ' matching the decimal figures in the trailing text.
        InitValue_Config_1000(1) = &H5     '整定的额定频率fN = 50
        InitValue_Config_1000(2) = &HB8    '整定的额定电压UN = 184
        InitValue_Config_1000(3) = &H114   '整定的额定电流In = 276
        InitValue_Config_1000(4) = &HA     '启动试燃时间tc = 10
        InitValue_Config_1000(5) = &H1     '预充时间tb = 0       ''改成默认1
        InitValue_Config_1000(6) = &H1     '预热时间tw = 0
        InitValue_Config_1000(7) = &H1     '发电机的hhmmDIEN = 1
        InitValue_Config_1000(8) = &H3     '发电机的相线数？？？phaNum = 3
        InitValue_Config_1000(9) = &H0     '3300
        InitValue_Config_1000(10) = &H8    '发电过压脱扣时间tvtk = 8
        InitValue_Config_1000(11) = &HA    '发电过压恢复时间tvhf = 10
        InitValue_Config_1000(12) = &HA    '发电欠压脱扣时间tvtkH = 2
        InitValue_Config_1000(13) = &H0    '发电过欠压恢复时间tvqf = 0
        InitValue_Config_1000(14) = &HA    '发电过速脱扣时间tftk = 10
        InitValue_Config_1000(15) = &HA    '发电过速恢复时间tffh = 10
        InitValue_Config_1000(16) = &H0    '发电欠速脱扣时间tfqtk = 0
        InitValue_Config_1000(17) = &H14   '发电欠速恢复时间tfqf = 20
        InitValue_Config_1000(18) = &H0    '发电过频脱扣时间tfuttk = 0
        InitValue_Config_1000(19) = &H32   '发电过频恢复时间tfutf = 50
        ' The stored word is &H49C, which is 1180 decimal.
        InitValue_Config_1000(20) = &H49C  '1180    发电过压脱扣值vvtkV = 1110
        InitValue_Config_1000(21) = &H4    '发电过压恢复值VVhfV = 4
        ' &H64 is 100 decimal.
        InitValue_Config_1000(22) = &H64   '41K
        InitValue_Config_1000(23) = &H108  '264     '发电过欠压恢复值VVqfV = 196
        ' &HC4 is 196 decimal and the next word, &H4B0, is 1200.
        InitValue_Config_1000(24) = &HC4   '1200
        InitValue_Config_1000(25) = &H4B0  '发电过欠压恢复值VVqfV = 1200
        ' &H6AE is 1710 decimal, and the next word, &H1C2, is 450.
        InitValue_Config_1000(26) = &H6AE  '1710   '35K     '发电过速脱扣值ffhz = 1720
        InitValue_Config_1000(27) = &H1C2  '发电过速恢复值ffhzf = 450
        ' &H23A is 570 decimal.
        InitValue_Config_1000(28) = &H23A '570    '44.27K
        InitValue_Config_1000(29) = &H62  '发电欠速脱扣值ffqhz = 98
        InitValue_Config_1000(30) = &H67  '发电欠速恢复点ffqhzf = 103
        ' The stored word is &HA, which is 10 decimal.
        InitValue_Config_1000(31) = &HA   ''发电过频脱扣值futhz = 42     ''原来说38，改成42
        InitValue_Config_1000(32) = &H32  '76 '发电过频恢复值futhzf = 50
        ' &H50 is 80 decimal.
        InitValue_Config_1000(33) = &H50  ''发电电压滤波系数
        InitValue_Config_1000(34) = &H0   '发电电压定时器vVtime = 0
        InitValue_Config_1000(35) = &H0   '发电电流定时器aAtime = 0
        InitValue_Config_1000(36) = &H0   '发电功率定时器ppTime = 0
        InitValue_Config_1000(37) = &H0   '发电频率定时器ffTime = 0
        InitValue_Config_1000(38) = &H0   '发电温度定时器ttTime = 0
        InitValue_Config_1000(39) = &H3C  '发电正序电压出现的时间tulrIime = 60
        ' &H14A is 330 decimal.
        InitValue_Config_1000(40) = &H14A '330 发电正序电压值ulrV
        InitValue_Config_1000(41) = &H50  '发电正序电流值ilrA = 80
        InitValue_Config_1000(42) = &H19  '发电金属电阻架温度传感器超温停机温度ttm = 25
        InitValue_Config_1000(43) = &H1   '发电金属电阻架温度传感器超温保护开关ttmK = 1
        InitValue_Config_1000(44) = &H1   '发电是否下传发电温度传感器曲线tType = 1
        InitValue_Config_1000(45) = &H0   '发电启动电池电压vBT = 0
        ' Going by the trailing labels, indices 0 to 45 hold generator-side settings and 46 onward
        ' hold mains-side ones; 46 and 47 are both &H1F4, which is 500.
        InitValue_Config_1000(46) = &H1F4 '市电过压脱扣点vvtkV = 500
        InitValue_Config_1000(47) = &H1F4 '市电过压恢复点vvhfV = 500
        InitValue_Config_1000(48) = &H78  '市电过压脱扣时间vvtkT = 120
        InitValue_Config_1000(49) = &H1E  '市电过压恢复时间vvhfT = 30
        InitValue_Config_1000(50) = &HFA  '市电欠压脱扣点vvqtkV = 250
        InitValue_Config_1000(51) = &H0   '市电欠压恢复点vvqfV = 0
        InitValue_Config_1000(52) = &H2   '市电倒相补偿相数nturnV = 2
        InitValue_Config_1000(53) = &H3   '市电欠压脱扣时间vvtkV = 3
        InitValue_Config_1000(54) = &H5   '市电欠压恢复时间vvhfT = 5
        InitValue_Config_1000(55) = &H6   '市电短路自复延时tSC = 6
        InitValue_Config_1000(56) = &H0   '市电是否需要短路自复tSCK = 0
        '电网频率，3602，57
        InitValue_Config_1000(57) = &H24  '市电过频脱扣值futhz = 36
        InitValue_Config_1000(58) = &H1   '市电频率滤波系数fhz = 1
        InitValue_Config_1000(59) = &H14  '市电过频恢复值futhzf = 20
        InitValue_Config_1000(60) = &H2   '市电欠频脱扣值ffqhz = 2
        InitValue_Config_1000(61) = &H14  '市电欠频脱扣值ffqhzf = 20
        InitValue_Config_1000(62) = &HA   '市电相序错误tucwrong = 10
        InitValue_Config_1000(63) = &H14  '市电相序错误恢复点tucwf = 20
        InitValue_Config_1000(64) = &HB   '市电电压片间不平衡tumean = 11
        InitValue_Config_1000(65) = &H14  '市电电压片间不平衡恢复点tumeanf = 20
        InitValue_Config_1000(66) = &HC   '市电电压相间不平衡tua = 12
        InitValue_Config_1000(67) = &H14  '市电电压相间不平衡恢复点tuaf = 20
        InitValue_Config_1000(68) = &H0   '市电电压时间定时器UVtime = 0
        InitValue_Config_1000(69) = &H0   '市电频率定时器FFtime = 0
        InitValue_Config_1000(70) = &H0   '市电相位转速 = 0
        InitValue_Config_1000(71) = &H1   '是否自动转换 = 1
        InitValue_Config_1000(72) = &H1   '对液晶屏的背光明暗没进行设置
        InitValue_Config_1000(73) = &H13E '市电接点Door的设置没有
        InitValue_Config_1000(74) = &H2   '仿真模式
        ' &H168 is 360; the next two words, &H8C and &HC8, are 140 and 200.
        InitValue_Config_1000(75) = &H168 '机油压力水位最大值盲区大于，触发故障^
        InitValue_Config_1000(76) = &H8C  '机油压力水位最大值盲区起始值S/uW0max0
        InitValue_Config_1000(77) = &HC8  '机油压力水位最大值盲区结束值S/uW0max1
        InitValue_Config_1000(78) = &H0   '机油压力是否有不动作控制
        InitValue_Config_1000(79) = &H0   '机油压力电阻温度系数起始值   寒冬
        InitValue_Config_1000(80) = &H0   '机油压力电阻温度系数结束值   酷暑
        InitValue_Config_1000(81) = &H4   '电阻电流值  寒冬 R
        InitValue_Config_1000(82) = &H4   '电阻电流 酷暑 R
        ' Index 83 is the last slot of this 84-word block, so every index from 0 to 83 has now
        ' been written.
        InitValue_Config_1000(83) = &H3   ' 发电检测次数Fre_Times

        ' This block holds three eight-point resistance lists (indices 0 to 7, 8 to 15 and 16 to
        ' 23), followed by three eight-point value lists (24 to 31, 32 to 39 and 40 to 47), 48
        ' words in all.
        InitValue_Config_1106(0) = &H0 '机油压力百分比0%点对应的电阻值u_S0=   0
        InitValue_Config_1106(1) = &HAA '机油压力百分比10%点对应的电阻值u_S0=   170
        InitValue_Config_1106(2) = &H118 '机油压力百分比20%点对应的电阻值u_S0=   280
        InitValue_Config_1106(3) = &H168 '机油压力百分比30%点对应的电阻值u_S0=   360
        InitValue_Config_1106(4) = &H280 '机油压力百分比40%点对应的电阻值u_S0=   640
        InitValue_Config_1106(5) = &H500 '机油压力百分比50%点对应的电阻值u_S0=   1280
        InitValue_Config_1106(6) = &HB40 '机油压力百分比60%点对应的电阻值u_S0=   2880 
        ' &H1C98 is 7320 and the &HB40 above is 2880, so this first list rises from 0 to 7320.
        InitValue_Config_1106(7) = &H1C98 '机油压力百分比80%点对应的电阻值u_S0=   7320
        ' Unlike the lists before and after it, the resistances here fall as the index rises, from
        ' 180 down to 20.
        InitValue_Config_1106(8) = &HB4 '液位百分比0%点对应的电阻值u_L0=   180
        InitValue_Config_1106(9) = &H82 '液位百分比10%点对应的电阻值u_L0=   130
        InitValue_Config_1106(10) = &H6E '液位百分比20%点对应的电阻值u_L0=   110
        InitValue_Config_1106(11) = &H64 '液位百分比30%点对应的电阻值u_L0=   100
        InitValue_Config_1106(12) = &H50 '液位百分比40%点对应的电阻值u_L0=   80
        InitValue_Config_1106(13) = &H3C '液位百分比50%点对应的电阻值u_L0=   60
        InitValue_Config_1106(14) = &H28 '液位百分比60%点对应的电阻值u_L0=   40
        InitValue_Config_1106(15) = &H14 '液位百分比80%点对应的电阻值u_L0=   20
        InitValue_Config_1106(16) = &H96 '水温百分比0%点对应的电阻值u_T0=   150
        InitValue_Config_1106(17) = &HF0 '水温百分比10%点对应的电阻值u_T0=   240
        InitValue_Config_1106(18) = &H1E0 '水温百分比20%点对应的电阻值u_T0=   480
        InitValue_Config_1106(19) = &H370 '水温百分比40%点对应的电阻值u_T0=   880
        InitValue_Config_1106(20) = &H4A6 '水温百分比50%点对应的电阻值u_T0=   1190
        InitValue_Config_1106(21) = &H5D2 '水温百分比60%点对应的电阻值u_T0=   1490
        InitValue_Config_1106(22) = &H6EA '水温百分比70%点对应的电阻值u_T0=   1770
        InitValue_Config_1106(23) = &H7D0 '水温百分比80%点对应的电阻值u_T0=   2000
        ' Indices 24 and 25 both hold 0 and indices 30 and 31 both hold &H3E8 (1000), so this list
        ' repeats its end values.
        InitValue_Config_1106(24) = &H0 '油压对应压力0%点对应的油压值u_press0=   0
        InitValue_Config_1106(25) = &H0 '************************************************
        InitValue_Config_1106(26) = &HC8 '油压对应压力200k点对应的油压值u_press0=   200
        InitValue_Config_1106(27) = &H190 '油压对应压力400k点对应的油压值u_press0=   400
        InitValue_Config_1106(28) = &H258 '油压对应压力600k点对应的油压值u_press0=   600
        InitValue_Config_1106(29) = &H320 '油压对应压力800k点对应的油压值u_press0=   800
        InitValue_Config_1106(30) = &H3E8 '油压对应压力1000k点对应的油压值u_press0=   1000
        InitValue_Config_1106(31) = &H3E8 '************************************************
        ' In this list, &H190 is 400, &H320 is 800, &H4B0 is 1200, &H640 is 1600 and &H7D0 is
        ' 2000.
        InitValue_Config_1106(32) = &H0 '水温对应温度0度 点对应的温度值u_Temp0=   0
        InitValue_Config_1106(33) = &HC8 '水温对应温度20度 点对应的温度值u_Temp0=   200
        InitValue_Config_1106(34) = &H190 '水温对应温度40度 点对应的温度值u_Temp0=   400
        InitValue_Config_1106(35) = &H320 '水温对应温度60度 点对应的温度值u_Temp0=   800
        InitValue_Config_1106(36) = &H3E8 '水温对应温度80度 点对应的温度值u_Temp0=   1000
        InitValue_Config_1106(37) = &H4B0 '水温对应温度90度 点对应的温度值u_Temp0=   1200
        InitValue_Config_1106(38) = &H640 '水温对应温度100度 点对应的温度值u_Temp0=   1600
        InitValue_Config_1106(39) = &H7D0 '水温对应温度120度 点对应的温度值u_Temp0=   2000
        ' The last list runs from 0 to 100 once converted from hex; for example, &H64 is 100 and
        ' &H50 is 80.
        InitValue_Config_1106(40) = &H0 '水温对应水位0% 点对应的水位值0=   0
        InitValue_Config_1106(41) = &HA '水温对应水位10% 点对应的水位值u_Temp0=   10
        InitValue_Config_1106(42) = &H14 '水温对应水位20% 点对应的水位值u_Temp0=   20
        InitValue_Config_1106(43) = &H28 '水温对应水位40% 点对应的水位值u_Temp0=   40
        InitValue_Config_1106(44) = &H32 '水温对应水位50% 点对应的水位值u_Temp0=   50
        InitValue_Config_1106(45) = &H3C '水温对应水位60% 点对应的水位值u_Temp0=   60
        InitValue_Config_1106(46) = &H50 '水温对应水位80% 点对应的水位值u_Temp0=   80
        InitValue_Config_1106(47) = &H64 '水温对应水位100% 点对应的水位值u_Temp0=   100

        ''设初时，太小，有问题
        InitValue_Config_2000(0) = 0 '  温度传感器上限报警门限Tmax=0
        InitValue_Config_2000(1) = 0 '  温度传感器下限报警门限Tmin=0
        InitValue_Config_2000(2) = 0 ' 温度传感器锁定门限TStop=0
        InitValue_Config_2000(3) = 50 ' 机油压力传感器报警门限Pmin=50
        InitValue_Config_2000(4) = 55 ' 机油压力传感器锁定门限PStop=55
        InitValue_Config_2000(5) = 60 ' 机油压力传感器百分比点=60
        InitValue_Config_2000(6) = 0 '    燃油传感器报警门限Dmin=0
        InitValue_Config_2000(7) = 0 ' 燃油传感器锁定门限DStop=0
        InitValue_Config_2000(8) = 0 ' 燃油传感器百分比点=0
        InitValue_Config_2000(9) = 1 ' 直流电源报警上限Bmax=1
        ''整定数值0
        InitValue_Config_2000(10) = 0 ''' 直流电源报警下限Bmin=0 
        InitValue_Config_2000(11) = 0 ''' 直流电源报警锁定停机Bstop=0 
        InitValue_Config_2000(12) = 0 ''' 冷却液温度告警门限Twarning=0 
        InitValue_Config_2000(13) = 30 ''' 冷却液温度锁定门限TStop=30 
        InitValue_Config_2000(14) = 0 ' 加热温度设定=50     ''swtich_h1_a3h0_110928
        InitValue_Config_2000(15) = 0 '  加热温度设定=75     ''swtich_h1_a3h0_110928
        InitValue_Config_2000(16) = 1 '  冷却液温度增加风扇开关点=86 					''swtich_h1_a3h0_110928
        InitValue_Config_2000(17) = 0 ' 发动机转速告警门限=1500
        InitValue_Config_2000(18) = 0 '  发动机转速锁定门限=1800
        InitValue_Config_2000(19) = 0 '   发动机百分比点=100
        InitValue_Config_2000(20) = 30 ' 机油压压力告警门限Presswarning=50
        InitValue_Config_2000(21) = 0 '  机油压压力锁定门限PressStop=55
        InitValue_Config_2000(22) = 16 '       冷却液温度告警门限=60
        InitValue_Config_2000(23) = 3 '    冷却液温度锁定门限=65
        InitValue_Config_2000(24) = 18 '    加热点温度=70
        InitValue_Config_2000(25) = 0 ' 直流电源下限=22
        InitValue_Config_2000(26) = 0 ''直流电源上限=28   ''swtich_h1_a3h0_111014
        InitValue_Config_2000(27) = 10 ' 燃油液位百分比点=60 
        InitValue_Config_2000(28) = 0 ' 励磁方式:0-自励磁;1-他励磁             ''swtich_h1_a3h0_110928
        InitValue_Config_2000(29) = 304 ' 发电机 额定频率：  ''30
        InitValue_Config_2000(30) = 290 ' 额定频率   ''swtich_h1_a3h0_110928
        InitValue_Config_2000(31) = 5 ' 机油量下限=5
        InitValue_Config_2000(32) = 0 ' 机油量上限=300
        InitValue_Config_2000(33) = 1000 ' 最大注油时间=1000
        InitValue_Config_2000(34) = 0 ''  ''swtich_h1_a3h0_110928
        InitValue_Config_2000(35) = 0 ' 电池充电故障
        InitValue_Config_2000(36) = 0 ' 油量低故障=0 
        InitValue_Config_2000(37) = 0 ' 是否有模拟缺水=否
        InitValue_Config_2000(38) = 2 ' 水温找起停机、加热、告警特殊处理   ''swtich_h1_a3h0_110928
        InitValue_Config_2000(39) = 2 ' 机油压力找起停机、告警特殊处理	''swtich_h1_a3h0_110928
        ' Index 41 is assigned before index 40; each write targets a fixed index, so both end with
        ' their listed values regardless of order.
        InitValue_Config_2000(41) = 30 ' 弱速低速阈值转速
        InitValue_Config_2000(40) = 5
        InitValue_Config_2000(42) = 0 ' 机油压力找起停机、告警特殊处理	''swtich_h1_a3h0_110928
        InitValue_Config_2000(43) = 100 ' 低油压报警停机值	''swtich_h1_a3h0_110928
        InitValue_Config_2000(44) = 100 ' 报警停机设置	''swtich_h1_a3h0_110928
        InitValue_Config_2000(45) = 0 ' 高油压是否报警={不报警,报警}''swtich_h1_a3h0_110925
        InitValue_Config_2000(46) = 100 ' 报警门限设置
        InitValue_Config_2000(47) = 100 ' 报警停机设置''swtich_h1_a3h0_110928
        InitValue_Config_2000(48) = 2 ' 高温控开机设置 ''swtich_h1_a3h0_110928
        InitValue_Config_2000(49) = 5 ' 高温控停机设置
        InitValue_Config_2000(50) = 0 '油箱预热是否有效
        InitValue_Config_2000(51) = 0 '   油箱预热点上限
        InitValue_Config_2000(52) = 50 ' 油箱预热点下限=50
        InitValue_Config_2000(53) = 750 ' 油泵输出频率
        InitValue_Config_2000(54) = 60 ' 油泵流量增益
        InitValue_Config_2000(55) = 40 ' 油箱预热温度
        InitValue_Config_2000(56) = 2 ' 模拟水温自定义  ''swtich_h1_a3h0_110928
        InitValue_Config_2000(57) = 200 ' 模拟水温点1
        InitValue_Config_2000(58) = 150 ' 模拟水温点2
        InitValue_Config_2000(59) = 5 ' 控制转速设定
        InitValue_Config_2000(60) = 0 ''两路电源连接方式   ''swtich_h1_a3h0_110928
        InitValue_Config_2000(61) = 1 ' GSM存储发送设置
        InitValue_Config_2000(62) = 1 ' CDMA存储发送设置
        InitValue_Config_2000(63) = 1 '参数出厂密码是否有效
        InitValue_Config_2000(64) = 1 ' 液加热方式
        InitValue_Config_2000(65) = 0 ' 紧急停机延时
        InitValue_Config_2000(66) = 1500 ' 电网电压上限
        InitValue_Config_2000(67) = 3 ' 电网电压下限
        InitValue_Config_2000(68) = 1 ' 常电源
        ' Indices 83 and 84 are set ahead of 69 to 82; within this method nothing reads the array
        ' until the BigConfig constructors at the end, so the block is complete by then.
        InitValue_Config_2000(83) = 80 ' 水压定值添加
        InitValue_Config_2000(84) = 20 ' 水压定值添加
        ''稳定闭环运行时间
        InitValue_Config_2000(69) = 1 ' 水压定值添加
        ''发动机静止转速
        InitValue_Config_2000(70) = 1 ' 水压定值添加
        ''水压定值添加
        InitValue_Config_2000(71) = 600 ' 水压定值添加
        InitValue_Config_2000(72) = 10 ' 水压定值添加

        InitValue_Config_2000(73) = 1 ' 水压动作开关点
        InitValue_Config_2000(74) = 1 ' 水压动作开关点

        InitValue_Config_2000(75) = 1 ' 蓄电池电压报警
        InitValue_Config_2000(76) = 1 ' 整定通道配置起停方式设定
        InitValue_Config_2000(77) = 1 ' 起电机失败延时
        InitValue_Config_2000(78) = 1 ' 发电频率报警值
        InitValue_Config_2000(79) = 1 ' 发动机转速显示源
        InitValue_Config_2000(80) = 1 ' 紧急停机下发激活
        InitValue_Config_2000(81) = 1 ' 紧急停机下发紧急停机
        ' With index 82 filled, every index from 0 to 84 of this block has been written exactly
        ' once.
        InitValue_Config_2000(82) = 1 ' 允许负荷


        ' Indices 60 to 100 repeat indices 0 to 40 word for word (0 and 60 are both &H3439, 35 and
        ' 95 both &HFF00), so a change at one index needs the same change 60 places on if the two
        ' ranges are to stay equal.
        InitValue_Config_3000(0) = &H3439 '以下制为3220 Fault_INHH.FaultBit00.蓄电池过压
        InitValue_Config_3000(1) = &H151A ' Fault_IN1.FaultBit00.OilPressureHigh 3111 高油压
        InitValue_Config_3000(2) = &H4C5D ' Fault_IN2.FaultBit00.OilPressureLow 3212 低油压
        InitValue_Config_3000(3) = &H927A ' Fault_IN3.FaultBit00.WATER TEMP HIGH 3313 高温度
        InitValue_Config_3000(4) = &H100 ' Fault_IN4.FaultBit00.WATER TEMP LOW 3414 低温度
        InitValue_Config_3000(5) = &H2700 ' Fault_IN5.FaultBit00.MANS SHUTDOWN NC 3515 常闭型常规停机
        InitValue_Config_3000(6) = &H2100 ' Fault_IN6.FaultBit00.MANS SHUTDOWN NO 3616 常开型常规停机
        InitValue_Config_3000(7) = &H3600 ' Fault_IN7.FaultBit00.Up_Disable_Stop 3717 上控状态下不能停机故障
        InitValue_Config_3000(8) = &H3A00 ' Fault_IN8.FaultBit00.Start_Disable_Stop 3818 起动状态下不能停机故障
        InitValue_Config_3000(9) = &H100 ' Fault_IN9.FaultBit00.MANS SHUTDOWN NO 3919 常开型常规停机      ''FaultBit08 有水位高报警水位低报警
        ''FaultBit09 有水位高停机水位低停机
        '''''Fault_IN10.FaultBit05.加热过温 2040
        InitValue_Config_3000(10) = &H800 ' Fault_IN10.FaultBit00.Stop_Start 4021 不能起停		''FaultBit08 注水指示

        InitValue_Config_3000(11) = &H200 ' Fault_IN11.FaultBit00.Air_Time_Short 4122 起动时间过短
        InitValue_Config_3000(12) = &H1700 ' Fault_IN12.FaultBit00.
        InitValue_Config_3000(13) = &H1B00 'Fault_IN13.FaultBit00.
        InitValue_Config_3000(14) = &H100 'Fault_IN14.FaultBit00.
        InitValue_Config_3000(15) = &H4000 'Fault_IN15.FaultBit00.
        InitValue_Config_3000(16) = &H4E00 'Fault_IN16.FaultBit00.
        InitValue_Config_3000(17) = &H5B61 'Fault_IN17.FaultBit00.
        InitValue_Config_3000(18) = &H6763 'Fault_IN18.FaultBit00.
        InitValue_Config_3000(19) = &H100 'Fault_IN19.FaultBit00.
        InitValue_Config_3000(20) = &H7800 'Fault_IN20.FaultBit00.
        InitValue_Config_3000(21) = &H9195 'Fault_IN21.FaultBit00.
        InitValue_Config_3000(22) = &H8000 'Fault_IN22.FaultBit00.
        InitValue_Config_3000(23) = &H8800 'Fault_IN23.FaultBit00.
        InitValue_Config_3000(24) = &H100 'Fault_IN24.FaultBit00.
        InitValue_Config_3000(25) = &H7C00 'Fault_IN25.FaultBit00.
        InitValue_Config_3000(26) = &H7D00 'Fault_IN26.FaultBit00.
        InitValue_Config_3000(27) = &H7500 'Fault_IN27.FaultBit00.
        InitValue_Config_3000(28) = &HCE00 'Fault_IN28.FaultBit00.
        InitValue_Config_3000(29) = &H100 'Fault_IN29.FaultBit00.
        InitValue_Config_3000(30) = &H9800 ' 油压高报警 
        InitValue_Config_3000(31) = &H9B00 ' 油压低停机 
        InitValue_Config_3000(32) = &H6E00 ' 油压低报警 
        InitValue_Config_3000(33) = &H7400 ' 温度高报警 
        InitValue_Config_3000(34) = &H100 ' 温度低报警 
        InitValue_Config_3000(35) = &HFF00 ' 蓄电池欠压报警 
        ' Indices 36 to 59 are all zero, as are 96 to 120 further down.
        InitValue_Config_3000(36) = 0 ' 自定义模拟量1报警
        InitValue_Config_3000(37) = 0 ' 自定义模拟量1停机
        InitValue_Config_3000(38) = 0 ' 自定义模拟量2报警
        InitValue_Config_3000(39) = 0 ' 自定义模拟量2停机
        InitValue_Config_3000(40) = 0 ' 自定义模拟量3报警
        InitValue_Config_3000(41) = 0 ' 自定义模拟量3停机
        InitValue_Config_3000(42) = 0 ' 自定义温度告警使能
        InitValue_Config_3000(43) = 0 ' 保留
        InitValue_Config_3000(44) = 0 ' 油箱液位
        InitValue_Config_3000(45) = 0 ' 油箱预热
        InitValue_Config_3000(46) = 0 ' 蓄电池电压
        InitValue_Config_3000(47) = 0 ' 启动正时
        InitValue_Config_3000(48) = 0 ' 启动反时
        InitValue_Config_3000(49) = 0 ' 发电转速
        InitValue_Config_3000(50) = 0 ' 模拟量燃油液位报警
        InitValue_Config_3000(51) = 0 ' 模拟量温度报警
        InitValue_Config_3000(52) = 0 ' 模拟量油压报警
        InitValue_Config_3000(53) = 0
        InitValue_Config_3000(54) = 0 ' 高温控制
        InitValue_Config_3000(55) = 0 ' 卸载防止空开断开关机
        InitValue_Config_3000(56) = 0
        InitValue_Config_3000(57) = 0
        InitValue_Config_3000(58) = 0
        InitValue_Config_3000(59) = 0 ' 不能切换
        ' Start of the repeated range that mirrors index 0 onward.
        InitValue_Config_3000(60) = &H3439 ' Fault_INHH.FaultBit00.蓄电池过压
        InitValue_Config_3000(61) = &H151A ' Fault_IN1.FaultBit00.OilPressureHigh 3111 高油压
        InitValue_Config_3000(62) = &H4C5D ' Fault_IN2.FaultBit00.OilPressureLow 3212 低油压
        InitValue_Config_3000(63) = &H927A ' Fault_IN3.FaultBit00.WATER TEMP HIGH 3313 高温度
        InitValue_Config_3000(64) = &H100 ' Fault_IN4.FaultBit00.WATER TEMP LOW 3414 低温度
        InitValue_Config_3000(65) = &H2700 ' Fault_IN5.FaultBit00.MANS SHUTDOWN NC 3515 常闭型常规停机
        InitValue_Config_3000(66) = &H2100 ' Fault_IN6.FaultBit00.MANS SHUTDOWN NO 3616 常开型常规停机
        InitValue_Config_3000(67) = &H3600 ' Fault_IN7.FaultBit00.Up_Disable_Stop 3717 上控状态下不能停机故障
        InitValue_Config_3000(68) = &H3A00 ' Fault_IN8.FaultBit00.Start_Disable_Stop 3818 起动状态下不能停机故障
        InitValue_Config_3000(69) = &H100 ' Fault_IN9.FaultBit00.MANS SHUTDOWN NO 3919 常开型常规停机     ''FaultBit08 有水位高报警水位低报警
        ''FaultBit09 有水位高停机水位低停机
        'Fault_IN10.FaultBit05.加热过温 2040
        InitValue_Config_3000(70) = &H800 ' Fault_IN10.FaultBit00.Stop_Start 4021 不能起停		''FaultBit08 注水指示
        InitValue_Config_3000(71) = &H200 ' Fault_IN11.FaultBit00.Start_Timeout 4122 起动时间过短
        InitValue_Config_3000(72) = &H1700 ' Fault_IN12.FaultBit00.Special_OilPress 4223 特殊油压故障
        InitValue_Config_3000(73) = &H1B00 ' Fault_IN13.FaultBit00.Special_Temp 4324 特殊温度故障
        InitValue_Config_3000(74) = &H100 ' Fault_IN14.FaultBit00.Stop_Timeout 4425 停机时间过短
        InitValue_Config_3000(75) = &H4000 ' Fault_IN15.FaultBit00.Map_Discorrect 4526 功率不符
        InitValue_Config_3000(76) = &H4E00 ' Fault_IN16.FaultBit00. 模拟量故障
        InitValue_Config_3000(77) = &H5B61 ' Fault_IN17.FaultBit00.No_Card_Stop 4728 模拟卡故障停机
        InitValue_Config_3000(78) = &H6763 ' Fault_IN18.FaultBit00.Fuel_Leave 4829 GSM故障
        InitValue_Config_3000(79) = &H100 ' Fault_IN19.FaultBit00.Speed High 4930
        InitValue_Config_3000(80) = &H7800 ' Fault_IN20.FaultBit00.Speed Low 5031
        InitValue_Config_3000(81) = &H9195 ' Fault_IN21.FaultBit00.Over Freq 5132
        InitValue_Config_3000(82) = &H8000 ' Fault_IN22.FaultBit00.Manual Shutdown NC 5233
        InitValue_Config_3000(83) = &H8800 ' Fault_IN23.FaultBit00.Low Freq 5334 欠频
        InitValue_Config_3000(84) = &H100 ' Fault_IN24.FaultBit00. 
        InitValue_Config_3000(85) = &H7C00 ' Fault_IN25.FaultBit00.Manual Shutdown NO 5536
        InitValue_Config_3000(86) = &H7D00 ' Fault_IN26.FaultBit00.Over Freq 5637
        InitValue_Config_3000(87) = &H7500 ' Fault_IN27.FaultBit00.Under Freq 5738
        InitValue_Config_3000(88) = &HCE00 ' Fault_IN28.FaultBit00. 电流不平衡故障
        InitValue_Config_3000(89) = &H100 ' Fault_IN29.FaultBit00. 相电流过流
        InitValue_Config_3000(90) = &H9800 ' Fault_IN30.FaultBit00. 断路器跳闸普通型停机
        InitValue_Config_3000(91) = &H9B00 ' Fault_IN31.FaultBit00. 断路器跳闸Breaker Trip NO Shutdown 119
        InitValue_Config_3000(92) = &H6E00 ' Fault_IN32.FaultBit00. 断路器跳闸Breaker Trip NC Shutdown 120
        InitValue_Config_3000(93) = &H7400 ' Fault_IN33.FaultBit00. 
        InitValue_Config_3000(94) = &H100 ' Fault_IN34.FaultBit00. 
        InitValue_Config_3000(95) = &HFF00 ' Fault_IN35.FaultBit00. 
        InitValue_Config_3000(96) = 0 ' Fault_IN36.FaultBit00. 
        InitValue_Config_3000(97) = 0 ' Fault_IN37.FaultBit00. 
        InitValue_Config_3000(98) = 0 ' Fault_IN38.FaultBit00.save 0
        InitValue_Config_3000(99) = 0 ' Fault_IN39.FaultBit00.save 0
        InitValue_Config_3000(100) = 0 ' Fault_IN40.FaultBit00.save 0
        InitValue_Config_3000(101) = 0 ' 紧急停机上端设置   ''11
        InitValue_Config_3000(102) = 0 ' 紧急停机下端设置   ''11
        InitValue_Config_3000(103) = 0 ' 紧急停机输入口设置 11
        InitValue_Config_3000(104) = 0 ' 紧急停机监视设置 11
        InitValue_Config_3000(105) = 0 ' 紧急停机报警设置dfjv
        InitValue_Config_3000(106) = 0
        InitValue_Config_3000(107) = 0
        InitValue_Config_3000(108) = 0
        InitValue_Config_3000(109) = 0
        InitValue_Config_3000(110) = 0
        InitValue_Config_3000(111) = 0 ' 紧急停机监视设置 11
        InitValue_Config_3000(112) = 0 ' 保留
        InitValue_Config_3000(113) = 0 ' 保留
        InitValue_Config_3000(114) = 0 ' 保留
        InitValue_Config_3000(115) = 0 ' 保留
        InitValue_Config_3000(116) = 0 ' 保留
        InitValue_Config_3000(117) = 0 ' 保留
        InitValue_Config_3000(118) = 0 ' 保留
        InitValue_Config_3000(119) = 0 ' 保留
        InitValue_Config_3000(120) = 0
        '   0x0bc0	网络模块IP1	25	1
        InitValue_Config_4000(0) = 1 ' 网络模块IP1
        InitValue_Config_4000(1) = 0 ' 网络模块IP2 = ateway	26	1
        InitValue_Config_4000(2) = 192 ' 网络模块IP3	27	1
        InitValue_Config_4000(3) = 168 ' 网络模块IP4
        InitValue_Config_4000(4) = 0 ' 网络模块掩码1 = NetMask	28	1
        InitValue_Config_4000(5) = 100 ' 网络模块掩码2 NetMask	29	1
        InitValue_Config_4000(6) = 0 ' 网络模块掩码3 NetMask	30	1
        InitValue_Config_4000(7) = 8 ' 网络模块掩码4 NetMask	31	1
        InitValue_Config_4000(8) = 220 ' 网络模块MAC像素高字节 MAC[0]26bit	32	1
        InitValue_Config_4000(9) = 153 ' 网络模块MAC像素第二字节 MAC[1]27bit	33	1
        InitValue_Config_4000(10) = 192 ' 网络模块MAC像素第三字节 MAC[2]28bit	34	1
        InitValue_Config_4000(11) = 150 ' 网络模块MAC像素低字节 MAC[3]29bit	35	1
        InitValue_Config_4000(12) = 255 ' 网络模块MAC数据高字节 MAC[4]30bit	36	1
        InitValue_Config_4000(13) = 255 '	37	1
        InitValue_Config_4000(14) = 255 '	38	1
        InitValue_Config_4000(15) = 0 '	39	1
        InitValue_Config_4000(16) = 192 '	40	1
        InitValue_Config_4000(17) = 168 '	41	1
        InitValue_Config_4000(18) = 0 '	42	1
        InitValue_Config_4000(19) = 2 '	43	1
        InitValue_Config_4000(20) = 211 '	44	1
        InitValue_Config_4000(21) = 138 '	45	1
        InitValue_Config_4000(22) = 24 '	46	1
        InitValue_Config_4000(23) = 66 '	47	1
        InitValue_Config_4000(24) = 1 ' 采集间隔 = 1
        InitValue_Config_4000(25) = 0 ' 保留

        ' This block is written in full, 67 words, with zero runs at 0 to 19, 29 to 39, 49, 53 to
        ' 57 and 64; the other words are plain decimal literals.
        InitValue_Config_4700(0) = 0
        InitValue_Config_4700(1) = 0
        InitValue_Config_4700(2) = 0
        InitValue_Config_4700(3) = 0
        InitValue_Config_4700(4) = 0
        InitValue_Config_4700(5) = 0
        InitValue_Config_4700(6) = 0
        InitValue_Config_4700(7) = 0
        InitValue_Config_4700(8) = 0
        InitValue_Config_4700(9) = 0
        InitValue_Config_4700(10) = 0
        InitValue_Config_4700(11) = 0
        InitValue_Config_4700(12) = 0
        InitValue_Config_4700(13) = 0
        InitValue_Config_4700(14) = 0
        InitValue_Config_4700(15) = 0
        InitValue_Config_4700(16) = 0
        InitValue_Config_4700(17) = 0
        InitValue_Config_4700(18) = 0
        InitValue_Config_4700(19) = 0
        InitValue_Config_4700(20) = 30583
        InitValue_Config_4700(21) = 11895
        InitValue_Config_4700(22) = 28525
        InitValue_Config_4700(23) = 26990
        InitValue_Config_4700(24) = 28532
        InitValue_Config_4700(25) = 31090
        InitValue_Config_4700(26) = 28277
        InitValue_Config_4700(27) = 25390
        InitValue_Config_4700(28) = 28015
        InitValue_Config_4700(29) = 0
        InitValue_Config_4700(30) = 0
        InitValue_Config_4700(31) = 0
        InitValue_Config_4700(32) = 0
        InitValue_Config_4700(33) = 0
        InitValue_Config_4700(34) = 0
        InitValue_Config_4700(35) = 0
        InitValue_Config_4700(36) = 0
        InitValue_Config_4700(37) = 0
        InitValue_Config_4700(38) = 0
        InitValue_Config_4700(39) = 0
        InitValue_Config_4700(40) = 27987
        InitValue_Config_4700(41) = 29281
        InitValue_Config_4700(42) = 18292
        InitValue_Config_4700(43) = 28261
        InitValue_Config_4700(44) = 18464
        InitValue_Config_4700(45) = 19783
        InitValue_Config_4700(46) = 12598
        InitValue_Config_4700(47) = 12336
        InitValue_Config_4700(48) = 21580
        InitValue_Config_4700(49) = 0
        InitValue_Config_4700(50) = 12849
        InitValue_Config_4700(51) = 13363
        InitValue_Config_4700(52) = 13877
        InitValue_Config_4700(53) = 0
        InitValue_Config_4700(54) = 0
        InitValue_Config_4700(55) = 0
        InitValue_Config_4700(56) = 0
        InitValue_Config_4700(57) = 0
        InitValue_Config_4700(58) = 91
        ' 49692 fits UInt16, whose range ends at 65535; a constant above that limit here would
        ' fail to compile.
        InitValue_Config_4700(59) = 49692
        InitValue_Config_4700(60) = 1732
        InitValue_Config_4700(61) = 2273
        InitValue_Config_4700(62) = 531
        InitValue_Config_4700(63) = 1000
        InitValue_Config_4700(64) = 0
        InitValue_Config_4700(65) = 10
        InitValue_Config_4700(66) = 5

        ' Defaults stop at index 6, so the constructor below still receives 20 words, the last 13
        ' of them zero on the first run.
        InitValue_Config_2100(0) = 60
        InitValue_Config_2100(1) = 1
        InitValue_Config_2100(2) = 0
        InitValue_Config_2100(3) = 0
        InitValue_Config_2100(4) = 60
        InitValue_Config_2100(5) = 50
        InitValue_Config_2100(6) = 5

        ''建立大数据
        Define_6100LT.BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_6100LT.Addr_Config_1000, 84, "Config_1000")
        Define_6100LT.BigConfig_1106 = New BigConfig(InitValue_Config_1106, Mod_Enum_6100LT.Addr_Config_1106, 48, "Config_1106")
        Define_6100LT.BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_6100LT.Addr_Config_2000, 85, "Config_2000")
        Define_6100LT.BigConfig_3000 = New BigConfig(InitValue_Config_3000, Mod_Enum_6100LT.Addr_Config_3000, 121, "Config_3000")
        Define_6100LT.BigConfig_4000 = New BigConfig(InitValue_Config_4000, Mod_Enum_6100LT.Addr_Config_4000, 26, "Config_4000")
        Define_6100LT.BigConfig_4700 = New BigConfig(InitValue_Config_4700, Mod_Enum_6100LT.Addr_Config_4700, 67, "Config_4700")
        ' Assigning through Define_6100LT replaces any BigConfig left from an earlier call, so a
        ' repeat call leaves all seven fields pointing at new instances.
        Define_6100LT.BigConfig_2100 = New BigConfig(InitValue_Config_2100, Mod_Enum_6100LT.Addr_Config_2100, 20, "Config_2100")

    End Sub

End Module
