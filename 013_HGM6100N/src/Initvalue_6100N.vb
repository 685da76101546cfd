' Fills five module-level UShort tables with default register values. It then wraps each table in
' a BigConfig together with a base address from Mod_Enum_6100N, an element count and a name, and
' stores the result in the matching BigConfig field of Define_6100N. SetInitvalue has to run
' before those fields are read if they are to hold these defaults. Inside it, every table is
' written first and the constructors run last, so each BigConfig is built from completed tables.
' Calling it again rewrites the same values and replaces the five objects with new ones.
Imports Driver.PubClass
Module Initvalue_6100N
    ''' <summary>
    ''' Each table is declared by its upper index, so its length is one more than the number in
    ''' parentheses: 84, 48, 66, 32 and 121 elements. These are exactly the counts passed to the
    ''' BigConfig constructors at the end of SetInitvalue, so resizing a table means changing that
    ''' count too.
    ''' </summary>
    Public InitValue_Config_1000(83) As UShort
    Public InitValue_Config_1106(47) As UShort
    Public InitValue_Config_2000(65) As UShort
    Public InitValue_Config_2070(31) As UShort
    Public InitValue_Config_3000(120) As UShort
    ''' <summary>
    ''' Only assigns into the already-sized arrays, so no ReDim is needed, and any element it does
    ''' not write keeps the UShort default of 0.
    ''' </summary>
    Public Sub SetInitvalue()
        InitValue_Config_1000(0) = 10 '发电状态下电压上限
        InitValue_Config_1000(1) = 5 '发电状态下电压下限
        InitValue_Config_1000(2) = 184 '市电状态下电压上限
        InitValue_Config_1000(3) = 276 '市电状态下电压下限
        InitValue_Config_1000(4) = 10 '发电状态下电压上限返回系数
        InitValue_Config_1000(5) = 1 '发电状态下电压下限返回系数
        InitValue_Config_1000(6) = 1 '市电状态下电压上限返回系数
        InitValue_Config_1000(7) = 1 '市电状态下电压下限返回系数
        InitValue_Config_1000(8) = 3 '发电状态下电压极度过压动作值
        InitValue_Config_1000(9) = 0 '发电状态下电压极度欠压动作值
        InitValue_Config_1000(10) = 8 '市电状态下电压极度过压动作值
        InitValue_Config_1000(11) = 10 '市电状态下电压极度欠压动作值
        InitValue_Config_1000(12) = 10 '发电状态下电压上限回差
        InitValue_Config_1000(13) = 0 '发电状态下电压上下限回差
        InitValue_Config_1000(14) = 10 '市电状态下电压上限回差
        InitValue_Config_1000(15) = 10 '市电状态下电压上下限回差
        InitValue_Config_1000(16) = 0 '电压及频率过功率报警百分比值
        InitValue_Config_1000(17) = 20 '发电机过频率报警动作门限
        InitValue_Config_1000(18) = 0 '发电机欠频率报警动作门限
        InitValue_Config_1000(19) = 50 '发电机频率报警回差
        InitValue_Config_1000(20) = 1180 '发电机三相电流超限动作值
        InitValue_Config_1000(21) = 4 '发电机三相电流超限依据
        InitValue_Config_1000(22) = 100 '发电机三相电流超限返回系数
        InitValue_Config_1000(23) = 264 '发电机三相电流超限回差
        InitValue_Config_1000(24) = 196 '发电机超功率动作值
        InitValue_Config_1000(25) = 1200 '发电机冷却液温度动作值
        InitValue_Config_1000(26) = 1710 '发电机冷却液温度报警回差
        InitValue_Config_1000(27) = 450 '发电机机油压力过低动作值
        InitValue_Config_1000(28) = 570 '发电机机油压力过低动作回差
        InitValue_Config_1000(29) = 98 '启动油压
        InitValue_Config_1000(30) = 103 '停机油压
        InitValue_Config_1000(31) = 10 '启动低水温
        InitValue_Config_1000(32) = 50 '冷却液温度过低动作回差
        InitValue_Config_1000(33) = 80 '发电机燃油油位低动作值
        InitValue_Config_1000(34) = 0 '发电机燃油油位高动作值
        InitValue_Config_1000(35) = 0 '发电机轴承温度超限动作值
        InitValue_Config_1000(36) = 0 '发电机绕组温度超限动作值
        InitValue_Config_1000(37) = 0 '温度及油压、液位高、低报警回差值
        InitValue_Config_1000(38) = 0 '故障取消延时
        InitValue_Config_1000(39) = 60 '发电机燃油油位低报警延时
        InitValue_Config_1000(40) = 330 '发电机燃油油位高报警延时
        InitValue_Config_1000(41) = 80 '发电机慢怠速设置
        InitValue_Config_1000(42) = 25 '发电机慢怠速过速值设置
        InitValue_Config_1000(43) = 1 '延时开启怠速设置
        InitValue_Config_1000(44) = 1 '延时***延时
        InitValue_Config_1000(45) = 0 '1=使能限时充电  0=禁止限时充电
        InitValue_Config_1000(46) = 500 '限时充电时间设置
        InitValue_Config_1000(47) = 500 '间隔充电时间设置
        InitValue_Config_1000(48) = 120 '停机充电时间设置
        InitValue_Config_1000(49) = 30 '充电故障时间设置
        InitValue_Config_1000(50) = 250 '充电故障电压设置
        ' With the value 0, both bits described in the comment are clear, so induction charging is
        ' disabled and bit1 selects the IV-G7 language display option.
        InitValue_Config_1000(51) = 0 'Bit0=1使能充电感应功能0=禁用感应充电；bit1: 1=软件限时时间充电显示；0=IV-G7语言限时充电显示
        InitValue_Config_1000(52) = 2 'X1功能序号
        InitValue_Config_1000(53) = 3 'X2功能序号
        InitValue_Config_1000(54) = 5 'X3功能序号
        InitValue_Config_1000(55) = 6 'X4功能序号
        InitValue_Config_1000(56) = 0 'X5功能序号
        InitValue_Config_1000(57) = 36 '负载接入模式  0没有小母线 1=大额负载优先 2=小额负载优先
        ' Indices 58 to 67 are five pairs, each a sequence number followed by its time. With the
        ' 100 ms unit, each default of 20 works out to 20 × 100 ms = 2 seconds.
        InitValue_Config_1000(58) = 1 '倒序号
        InitValue_Config_1000(59) = 20 '倒序1时间（单位100mS）
        InitValue_Config_1000(60) = 2 '倒序号
        InitValue_Config_1000(61) = 20 '倒序2时间（单位100mS）
        InitValue_Config_1000(62) = 10 '倒序号
        InitValue_Config_1000(63) = 20 '倒序3时间（单位100mS）
        InitValue_Config_1000(64) = 11 '倒序号
        InitValue_Config_1000(65) = 20 '倒序4时间（单位100mS）
        InitValue_Config_1000(66) = 12 '倒序号
        InitValue_Config_1000(67) = 20 '倒序5时间（单位100mS）
        ' Both selectors on this line and the next default to 0, which picks the first option each
        ' comment lists.
        InitValue_Config_1000(68) = 0 '0=输入端子倒序投入模式;1=根据输入状态投入模式
        InitValue_Config_1000(69) = 0 '优先级选择 0=一路优先 1=二路优先
        InitValue_Config_1000(70) = 0 '自动转速控制 0=禁止(仅显示) 1=允许
        InitValue_Config_1000(71) = 1 '转速传感器齿数
        InitValue_Config_1000(72) = 1 '智能传感器通道
        InitValue_Config_1000(73) = 318 '高级密码
        InitValue_Config_1000(74) = 2 '语言类型选择
        ' Only bits 0 to 2 are described. In 360 (binary 101101000) all three bits are 0, which by
        ' that layout selects a system-preset resistive sensor.
        InitValue_Config_1000(75) = 360 ' 水温传感器类型 bit0： 0=系统预置型 1=自定义； bit1：0= 电阻型传感器 1=韩国电流型传感器 ； bit2:0= 电阻型传感器 1=USA4.4KR 型传感器
        ' In 140 (binary 10001100) bits 0 and 1 are both 0, so by that layout this is a preset
        ' resistive sensor. The value 200 on the next line (binary 11001000) has the same two zero
        ' bits.
        InitValue_Config_1000(76) = 140 '油压传感器类型 bit0：0=系统预置型； 1自定义型； bit1：0= 电阻型传感器 1= 电流型传感器
        InitValue_Config_1000(77) = 200 '液位传感器类型 bit0：0=系统预置型； 1自定义型； bit1：0= 电阻型传感器 1= 电流型传感器
        ' The last six entries, 78 to 83, complete the 84 words passed with Addr_Config_1000.
        InitValue_Config_1000(78) = 0
        InitValue_Config_1000(79) = 0
        InitValue_Config_1000(80) = 0
        InitValue_Config_1000(81) = 8
        InitValue_Config_1000(82) = 8
        InitValue_Config_1000(83) = 3

        ' The 48 values form six runs of eight. Indices 0–7 rise from 0 to 3000, 8–15 fall from
        ' 140 to 20, and 16–23, 24–31, 32–39 and 40–47 never decrease from first to last, with
        ' 24–31 ending in 1000 twice. Keeping each run's length at eight keeps the total at the 48
        ' passed to the constructor.
        InitValue_Config_1106(0) = 0
        InitValue_Config_1106(1) = 210
        InitValue_Config_1106(2) = 280
        InitValue_Config_1106(3) = 390
        InitValue_Config_1106(4) = 560
        InitValue_Config_1106(5) = 1160
        InitValue_Config_1106(6) = 2580
        InitValue_Config_1106(7) = 3000
        InitValue_Config_1106(8) = 140
        InitValue_Config_1106(9) = 110
        InitValue_Config_1106(10) = 100
        InitValue_Config_1106(11) = 90
        InitValue_Config_1106(12) = 80
        InitValue_Config_1106(13) = 60
        InitValue_Config_1106(14) = 40
        InitValue_Config_1106(15) = 20
        InitValue_Config_1106(16) = 150
        InitValue_Config_1106(17) = 300
        InitValue_Config_1106(18) = 500
        InitValue_Config_1106(19) = 860
        InitValue_Config_1106(20) = 1000
        InitValue_Config_1106(21) = 1320
        InitValue_Config_1106(22) = 1680
        InitValue_Config_1106(23) = 2000
        InitValue_Config_1106(24) = 0
        InitValue_Config_1106(25) = 100
        InitValue_Config_1106(26) = 200
        InitValue_Config_1106(27) = 400
        InitValue_Config_1106(28) = 500
        InitValue_Config_1106(29) = 700
        InitValue_Config_1106(30) = 1000
        InitValue_Config_1106(31) = 1000
        InitValue_Config_1106(32) = 0
        InitValue_Config_1106(33) = 200
        InitValue_Config_1106(34) = 400
        InitValue_Config_1106(35) = 800
        InitValue_Config_1106(36) = 1000
        InitValue_Config_1106(37) = 1200
        InitValue_Config_1106(38) = 1600
        InitValue_Config_1106(39) = 2000
        InitValue_Config_1106(40) = 0
        InitValue_Config_1106(41) = 10
        InitValue_Config_1106(42) = 20
        InitValue_Config_1106(43) = 40
        InitValue_Config_1106(44) = 50
        InitValue_Config_1106(45) = 60
        InitValue_Config_1106(46) = 80
        InitValue_Config_1106(47) = 100

        InitValue_Config_2000(0) = 0
        InitValue_Config_2000(1) = 0
        InitValue_Config_2000(2) = 0
        InitValue_Config_2000(3) = 50
        InitValue_Config_2000(4) = 55
        InitValue_Config_2000(5) = 60
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 1
        InitValue_Config_2000(10) = 0
        InitValue_Config_2000(11) = 0
        InitValue_Config_2000(12) = 0
        InitValue_Config_2000(13) = 30
        InitValue_Config_2000(14) = 0
        InitValue_Config_2000(15) = 0
        InitValue_Config_2000(16) = 1
        InitValue_Config_2000(17) = 0
        InitValue_Config_2000(18) = 0
        InitValue_Config_2000(19) = 0
        InitValue_Config_2000(20) = 30
        InitValue_Config_2000(21) = 0
        InitValue_Config_2000(22) = 16
        InitValue_Config_2000(23) = 3
        InitValue_Config_2000(24) = 18
        InitValue_Config_2000(25) = 0
        InitValue_Config_2000(26) = 0
        InitValue_Config_2000(27) = 10
        InitValue_Config_2000(28) = 0
        InitValue_Config_2000(29) = 304
        InitValue_Config_2000(30) = 290
        InitValue_Config_2000(31) = 5
        InitValue_Config_2000(32) = 0
        InitValue_Config_2000(33) = 1000
        InitValue_Config_2000(34) = 0
        InitValue_Config_2000(35) = 0
        InitValue_Config_2000(36) = 0
        InitValue_Config_2000(37) = 0
        InitValue_Config_2000(38) = 2
        InitValue_Config_2000(39) = 2
        ' Index 41 is written before 40; this has no effect, because each assignment names its own
        ' index.
        InitValue_Config_2000(41) = 30
        InitValue_Config_2000(40) = 5
        InitValue_Config_2000(42) = 0
        InitValue_Config_2000(43) = 100
        InitValue_Config_2000(44) = 100
        InitValue_Config_2000(45) = 0
        InitValue_Config_2000(46) = 100
        InitValue_Config_2000(47) = 100
        InitValue_Config_2000(48) = 0
        InitValue_Config_2000(49) = 276
        InitValue_Config_2000(50) = 0
        InitValue_Config_2000(51) = 0
        InitValue_Config_2000(52) = 0
        InitValue_Config_2000(53) = 750
        InitValue_Config_2000(54) = 5
        InitValue_Config_2000(55) = 1
        InitValue_Config_2000(56) = 1
        InitValue_Config_2000(57) = 1
        InitValue_Config_2000(58) = 0
        InitValue_Config_2000(59) = 1500
        InitValue_Config_2000(60) = 3
        InitValue_Config_2000(61) = 60
        InitValue_Config_2000(62) = 40
        InitValue_Config_2000(63) = 60
        InitValue_Config_2000(65) = 2

        ' All 32 entries alternate 0 at even indices and 30 at odd ones, giving 16 identical
        ' pairs.
        InitValue_Config_2070(0) = 0
        InitValue_Config_2070(1) = 30
        InitValue_Config_2070(2) = 0
        InitValue_Config_2070(3) = 30
        InitValue_Config_2070(4) = 0
        InitValue_Config_2070(5) = 30
        InitValue_Config_2070(6) = 0
        InitValue_Config_2070(7) = 30
        InitValue_Config_2070(8) = 0
        InitValue_Config_2070(9) = 30
        InitValue_Config_2070(10) = 0
        InitValue_Config_2070(11) = 30
        InitValue_Config_2070(12) = 0
        InitValue_Config_2070(13) = 30
        InitValue_Config_2070(14) = 0
        InitValue_Config_2070(15) = 30
        InitValue_Config_2070(16) = 0
        InitValue_Config_2070(17) = 30
        InitValue_Config_2070(18) = 0
        InitValue_Config_2070(19) = 30
        InitValue_Config_2070(20) = 0
        InitValue_Config_2070(21) = 30
        InitValue_Config_2070(22) = 0
        InitValue_Config_2070(23) = 30
        InitValue_Config_2070(24) = 0
        InitValue_Config_2070(25) = 30
        InitValue_Config_2070(26) = 0
        InitValue_Config_2070(27) = 30
        InitValue_Config_2070(28) = 0
        InitValue_Config_2070(29) = 30
        InitValue_Config_2070(30) = 0
        InitValue_Config_2070(31) = 30

        ' Entries 60 to 119 repeat entries 0 to 59 value for value, and index 120 is 0. In each
        ' half, every fifth entry from index 4 up to 49 (4, 9, 14, … 49, and likewise 64 … 109) is
        ' 256. An edit to one half has to be repeated in the other if the two halves are to stay
        ' equal.
        InitValue_Config_3000(0) = 13369
        InitValue_Config_3000(1) = 5402
        InitValue_Config_3000(2) = 19549
        InitValue_Config_3000(3) = 37498
        InitValue_Config_3000(4) = 256
        InitValue_Config_3000(5) = 9984
        InitValue_Config_3000(6) = 8448
        InitValue_Config_3000(7) = 13824
        InitValue_Config_3000(8) = 14848
        InitValue_Config_3000(9) = 256
        InitValue_Config_3000(10) = 2048
        InitValue_Config_3000(11) = 512
        InitValue_Config_3000(12) = 5888
        InitValue_Config_3000(13) = 6912
        InitValue_Config_3000(14) = 256
        InitValue_Config_3000(15) = 16384
        InitValue_Config_3000(16) = 19968
        InitValue_Config_3000(17) = 23393
        InitValue_Config_3000(18) = 26467
        InitValue_Config_3000(19) = 256
        InitValue_Config_3000(20) = 30720
        InitValue_Config_3000(21) = 37269
        InitValue_Config_3000(22) = 32768
        InitValue_Config_3000(23) = 34816
        InitValue_Config_3000(24) = 256
        InitValue_Config_3000(25) = 31744
        InitValue_Config_3000(26) = 32000
        InitValue_Config_3000(27) = 29952
        InitValue_Config_3000(28) = 52736
        InitValue_Config_3000(29) = 256
        InitValue_Config_3000(30) = 38912
        InitValue_Config_3000(31) = 39680
        InitValue_Config_3000(32) = 28160
        InitValue_Config_3000(33) = 29696
        InitValue_Config_3000(34) = 256
        InitValue_Config_3000(35) = 40448
        InitValue_Config_3000(36) = 41472
        InitValue_Config_3000(37) = 42496
        InitValue_Config_3000(38) = 43520
        InitValue_Config_3000(39) = 256
        InitValue_Config_3000(40) = 44544
        InitValue_Config_3000(41) = 45568
        InitValue_Config_3000(42) = 46592
        InitValue_Config_3000(43) = 47616
        InitValue_Config_3000(44) = 256
        InitValue_Config_3000(45) = 48640
        InitValue_Config_3000(46) = 49664
        InitValue_Config_3000(47) = 0
        InitValue_Config_3000(48) = 0
        InitValue_Config_3000(49) = 256
        InitValue_Config_3000(50) = 65280
        InitValue_Config_3000(51) = 0
        InitValue_Config_3000(52) = 0
        InitValue_Config_3000(53) = 0
        InitValue_Config_3000(54) = 0
        InitValue_Config_3000(55) = 65024
        InitValue_Config_3000(56) = 0
        InitValue_Config_3000(57) = 0
        InitValue_Config_3000(58) = 0
        InitValue_Config_3000(59) = 0
        InitValue_Config_3000(60) = 13369
        InitValue_Config_3000(61) = 5402
        InitValue_Config_3000(62) = 19549
        InitValue_Config_3000(63) = 37498
        InitValue_Config_3000(64) = 256
        InitValue_Config_3000(65) = 9984
        InitValue_Config_3000(66) = 8448
        InitValue_Config_3000(67) = 13824
        InitValue_Config_3000(68) = 14848
        InitValue_Config_3000(69) = 256
        InitValue_Config_3000(70) = 2048
        InitValue_Config_3000(71) = 512
        InitValue_Config_3000(72) = 5888
        InitValue_Config_3000(73) = 6912
        InitValue_Config_3000(74) = 256
        InitValue_Config_3000(75) = 16384
        InitValue_Config_3000(76) = 19968
        InitValue_Config_3000(77) = 23393
        InitValue_Config_3000(78) = 26467
        InitValue_Config_3000(79) = 256
        InitValue_Config_3000(80) = 30720
        InitValue_Config_3000(81) = 37269
        InitValue_Config_3000(82) = 32768
        InitValue_Config_3000(83) = 34816
        InitValue_Config_3000(84) = 256
        InitValue_Config_3000(85) = 31744
        InitValue_Config_3000(86) = 32000
        InitValue_Config_3000(87) = 29952
        InitValue_Config_3000(88) = 52736
        InitValue_Config_3000(89) = 256
        InitValue_Config_3000(90) = 38912
        InitValue_Config_3000(91) = 39680
        InitValue_Config_3000(92) = 28160
        InitValue_Config_3000(93) = 29696
        InitValue_Config_3000(94) = 256
        InitValue_Config_3000(95) = 40448
        InitValue_Config_3000(96) = 41472
        InitValue_Config_3000(97) = 42496
        InitValue_Config_3000(98) = 43520
        InitValue_Config_3000(99) = 256
        InitValue_Config_3000(100) = 44544
        InitValue_Config_3000(101) = 45568
        InitValue_Config_3000(102) = 46592
        InitValue_Config_3000(103) = 47616
        InitValue_Config_3000(104) = 256
        InitValue_Config_3000(105) = 48640
        InitValue_Config_3000(106) = 49664
        InitValue_Config_3000(107) = 0
        InitValue_Config_3000(108) = 0
        InitValue_Config_3000(109) = 256
        InitValue_Config_3000(110) = 65280
        InitValue_Config_3000(111) = 0
        InitValue_Config_3000(112) = 0
        InitValue_Config_3000(113) = 0
        InitValue_Config_3000(114) = 0
        InitValue_Config_3000(115) = 65024
        InitValue_Config_3000(116) = 0
        InitValue_Config_3000(117) = 0
        InitValue_Config_3000(118) = 0
        InitValue_Config_3000(119) = 0
        InitValue_Config_3000(120) = 0

        ' Each constructor gets the filled table, its base address constant, a count equal to the
        ' array length, and a name equal to the field name without its "Big" prefix.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_6100N.Addr_Config_1000, 84, "Config_1000")
        ' The count of 48 covers the six runs of eight in InitValue_Config_1106.
        BigConfig_1106 = New BigConfig(InitValue_Config_1106, Mod_Enum_6100N.Addr_Config_1106, 48, "Config_1106")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_6100N.Addr_Config_2000, 66, "Config_2000")
        ' The count of 32 covers the 16 (0, 30) pairs exactly.
        BigConfig_2070 = New BigConfig(InitValue_Config_2070, Mod_Enum_6100N.Addr_Config_2070, 32, "Config_2070")
        ' The count of 121 covers both repeated halves plus the trailing zero at index 120.
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, Mod_Enum_6100N.Addr_Config_3000, 121, "Config_3000")
    End Sub
End Module
