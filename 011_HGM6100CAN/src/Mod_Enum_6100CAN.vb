''' <summary>
''' Defines a numbered data map: each enum numbers its members from zero, so a member's value is its
''' position inside one block, and the Public Addr fields hold the starting number of each block.
''' Most blocks end with a 总数 member whose value equals the member count. Some blocks meet end to
''' end: the 84 Config_1000 entries starting at 1000 stop at 1084, where Adjust begins, and Adjust's
''' 22 entries stop at 1106, where Config_1106 begins. The JianKong enum selects one of sixteen
''' eight-entry enums that carry the same names.
''' </summary>
Module Mod_Enum_6100CAN
    ''' <summary>
    ''' Seven values run from 开机 = 0 to 市电 = 6. Unlike the other enums, this one has no 总数 member,
    ''' so any count of it must be written out by hand.
    ''' </summary>
    Enum Fun_05
        开机
        停机
        试机
        自动
        手动
        发电
        市电
    End Enum
    ''' <summary>
    ''' JianKong1 through JianKong16 take the values 0 to 15, and 总数 = 16. Each member has the same
    ''' name as one of the enums below it, so JianKong.JianKong3 = 2 pairs with Enum JianKong3.
    ''' </summary>
    Enum JianKong
        JianKong1
        JianKong2
        JianKong3
        JianKong4
        JianKong5
        JianKong6
        JianKong7
        JianKong8
        JianKong9
        JianKong10
        JianKong11
        JianKong12
        JianKong13
        JianKong14
        JianKong15
        JianKong16
        总数
    End Enum
    ''' <summary>
    ''' Each of the sixteen JianKong1 to JianKong16 enums has exactly eight entries numbered 0 to 7,
    ''' so 总数 = 8 in every one. An entry's value can serve as a bit position within an 8-bit group.
    ''' For example, 发电带负载 = 7 would test the top bit, mask 128.
    ''' </summary>
    Enum JianKong1
        公共报警
        公共警告报警
        公共停机报警
        远程模式
        保留
        保留1
        市电带负载
        发电带负载
        总数
    End Enum
    Enum JianKong2
        紧急停机
        超速报警停机
        欠速报警停机
        速度信号丢失停机
        过频报警停机
        欠频报警停机
        过压报警停机
        欠压报警停机
        总数
    End Enum
    Enum JianKong3
        发电过流停机
        起动失败
        水温高报警停机
        油压低报警停机
        频率丢失报警
        外部报警停机
        燃油位低停机报警
        冷却液低停机报警
        总数
    End Enum
    Enum JianKong4
        水温高警告报警
        油压低警告报警
        发电过流警告报警
        停机失败警告报警
        油位低警告
        充电失败警告
        电池电压过低警告报警
        电池电压过高警告报警
        总数
    End Enum
    Enum JianKong5
        外部警告
        速度信号丢失警告
        冷却液低警告
        温度传感器开路警告
        油压传感器开路警告
        维护时间到警告
        充电器充电失败警告
        过功率警告
        总数
    End Enum
    Enum JianKong6
        系统在测试模式
        系统在自动模式
        系统在手动模式
        系统在停机模式
        温度传感器器开路停机
        油压传感器开路停机
        维护时间到停机报警
        过功率停机报警
        总数
    End Enum
    Enum JianKong7
        紧急停机输入
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5
        保留1
        保留2
        总数
    End Enum
    Enum JianKong8
        起动继电器输出
        燃油继电器输出
        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4
        燃油1输出控制
        漏液警告
        总数
    End Enum
    Enum JianKong9
        市电故障
        市电正常
        市电过压
        市电欠压
        市电缺相
        保留1
        保留2
        保留3
        总数
    End Enum
    Enum JianKong10
        发电正常
        发电过压
        发电欠压
        发电过频
        发电欠频
        发电过流警告
        定时不开机时间内
        ''' <summary>
        ''' ECU警告 is entry 7, the last of the eight in this group.
        ''' </summary>
        ECU警告
        总数
    End Enum
    Enum JianKong11
        ECU停机报警
        ECU通信失败报警
        温度高停机报警
        油压低停机报警
        漏液停机
        进气口温度高停机
        保留5
        保留6
        总数
    End Enum
    Enum JianKong12
        再生中
        即将激活严重限制
        DPF过载需要服务再生
        DPF满载请进行驻车再生
        DPF正在再生请不要停机
        DPF再生被禁止
        DPF需要再生请不要停机
        发动机警告故障
        总数
    End Enum
    Enum JianKong13
        行车再生警告
        需进行驻车再生警告
        需服务站进行再生
        需进行驻车再生
        后处理排温高
        再生中请勿合闸带载
        请在水温大于50度下再生
        需进行主动再生
        总数
    End Enum
    Enum JianKong14
        HEST指示
        DPF禁止指示
        NCD报警
        NCD即将限制
        NCD初级限制
        NCD严重限制
        需服务再生
        正在驻车再生
        总数
    End Enum
    Enum JianKong15
        MIL
        SVS
        巡航指示
        油中含水
        排气制动
        尿素液位低
        驾驶员报警
        DPF
        总数
    End Enum
    Enum JianKong16
        发动机停机故障
        请再生
        再生中
        DPF压差高警告
        进气口温度高警告
        保留5
        保留6
        保留7
        总数
    End Enum
    ''' <summary>
    ''' The 98 entries run from 市电UA = 0 to 市电UC相序 = 97, so 总数 = 98. Split values do not follow one
    ''' word order. The accumulated run hours put 高位 at 42 before 低位 at 43, while the accumulated
    ''' fuel use puts 低位 at 68 before 高位 at 69. Each pair must be read in the order it is listed
    ''' here.
    ''' </summary>
    Enum Monitor
        市电UA
        市电UB
        市电UC
        市电UAB
        市电UBC
        市电UCA
        市电频率
        发电UA
        发电UB
        发电UC
        发电UAB
        发电UBC
        发电UCA
        发电频率
        ''' <summary>
        ''' The three phase currents take 14, 15 and 16, right after 发电频率 = 13.
        ''' </summary>
        A相电流
        B相电流
        C相电流
        水温温度值
        水温电阻值
        油压值
        油压电阻值
        液位值
        液位电阻值
        转速
        电池电压
        D正电压
        有功功率
        无功功率
        视在功率
        功率因数
        维护倒计时小时
        维护倒计时分
        点火提前角
        燃气阀开度
        发电机状态
        发电机状态延时
        自动运行状态
        自动运行状态延时
        ''' <summary>
        ''' Each status value is followed by its delay value: ATS运行状态 = 38 and ATS运行状态延时 = 39.
        ''' </summary>
        ATS运行状态
        ATS运行状态延时
        市电状态
        市电状态延时
        油机运行累计小时高位
        油机运行累计小时低位
        油机运行累计分钟
        油机运行累计秒种
        累计开机次数高位
        累计开机次数低位
        累计电能高位
        累计电能低位
        软件版本
        控制器硬件版本
        ''' <summary>
        ''' The per-phase active power values take 52 to 54, right after the two version entries at
        ''' 50 and 51.
        ''' </summary>
        A相有功功率
        B相有功功率
        C相有功功率
        负载输出百分比
        空燃比
        节气门位置
        冷却液位
        机油温度
        冷却液压力
        燃油压力
        燃油温度
        进气口温度
        排气口温度
        涡轮压力
        燃油消耗
        进气压力
        累计燃油消耗低位
        累计燃油消耗高位
        单片机内部温度
        控制器型号
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        发布年
        发布月
        发布日
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        发电UA相序
        发电UB相序
        发电UC相序
        市电UA相序
        市电UB相序
        市电UC相序
        总数
    End Enum
    ''' <summary>
    ''' Both this field and Addr_Monitor start at 0. They are Public variables rather than
    ''' constants, so any code can reassign these bases.
    ''' </summary>
    Public Addr_JianKong As UShort = 0
    Public Addr_Monitor As UShort = 0

    ''' <summary>
    ''' Config_1000 = 0, Config_2000 = 1 and 总数 = 2, so each member works as an index over the two
    ''' large configuration blocks.
    ''' </summary>
    Enum BigConfig
        Config_1000
        Config_2000
        总数
    End Enum
    ''' <summary>
    ''' Config_1000 holds 84 entries, 市电正常延时 = 0 through 液位类型 = 83. Counted from this base, they
    ''' cover 1000 to 1083.
    ''' </summary>
    Public Addr_Config_1000 As UShort = 1000
    Enum Config_1000
        市电正常延时
        市电异常延时
        市电欠压阈值
        市电过压阈值
        开关转换延时
        燃油输出时间
        开机延时
        停机延时
        起动次数
        预热时间
        起动时间
        起动间隔时间
        安全运行时间
        开机怠速时间
        高速暖机时间
        高速散热时间
        停机怠速时间
        得电停机时间
        等待停稳时间
        合闸时间
        发动机齿数
        发电机极数
        发电异常延时
        发电过压停机阈值
        发电欠压停机阈值
        欠速停机阈值
        超速停机阈值
        欠频停机阈值
        过频停机阈值
        水温过高停机值
        油压过低停机值
        液位过低警告值
        速度信号丢失延时
        燃油泵关阈值
        输入口1有效类型
        输入口2有效类型
        输入口3有效类型
        输入口4有效类型
        输入口5有效类型
        充电失败电压
        电池电压过高阈值
        电池电压过低阈值
        燃油泵开阈值
        温度传感器开路动作
        油压传感器开路动作
        面板按键禁止
        电流互感器变比
        满载电流
        过流百分比
        过流延时
        维护时间设置
        维护时间到动作
        开关量输出口1设置
        开关量输出口2设置
        开关量输出口3设置
        开关量输出口4设置
        过流类型
        延时倍率
        输入口1设置
        输入口1输入延时
        输入口2设置
        输入口2输入延时
        输入口3设置
        输入口3输入延时
        输入口4设置
        输入口4输入延时
        输入口5设置
        输入口5输入延时
        温度高禁止停机使能
        油压低禁止停机使能
        上电模式选择
        模块地址
        语言选择
        口令
        起动成功条件
        起动成功时发动机转速
        起动成功时发电频率
        起动成功时油压
        起动成功时油压延时
        手动模式ATS动作
        交流制式
        水温类型
        油压类型
        液位类型
        总数
    End Enum
    ''' <summary>
    ''' The 22 Adjust entries counted from 1084 end at 1105, so this block continues at 1106. Its 48
    ''' entries take it up to 1153.
    ''' </summary>
    Public Addr_Config_1106 As UShort = 1106
    ''' <summary>
    ''' The table holds three sensors, 水温, 油压 and 液位, each with 8 X values followed by 8 Y values.
    ''' The Y for point k of a sensor sits 8 places after its X. For example, 油压第3个点X = 18 and
    ''' 油压第3个点Y = 26.
    ''' </summary>
    Enum Config_1106
        水温第1个点X
        水温第2个点X
        水温第3个点X
        水温第4个点X
        水温第5个点X
        水温第6个点X
        水温第7个点X
        水温第8个点X
        水温第1个点Y
        水温第2个点Y
        水温第3个点Y
        水温第4个点Y
        水温第5个点Y
        水温第6个点Y
        水温第7个点Y
        水温第8个点Y
        油压第1个点X
        油压第2个点X
        油压第3个点X
        油压第4个点X
        油压第5个点X
        油压第6个点X
        油压第7个点X
        油压第8个点X
        油压第1个点Y
        油压第2个点Y
        油压第3个点Y
        油压第4个点Y
        油压第5个点Y
        油压第6个点Y
        油压第7个点Y
        油压第8个点Y
        液位第1个点X
        液位第2个点X
        液位第3个点X
        液位第4个点X
        液位第5个点X
        液位第6个点X
        液位第7个点X
        液位第8个点X
        液位第1个点Y
        液位第2个点Y
        液位第3个点Y
        液位第4个点Y
        液位第5个点Y
        液位第6个点Y
        液位第7个点Y
        液位第8个点Y
        总数
    End Enum
    ''' <summary>
    ''' The number 1084 equals 1000 plus the 84 entries of Config_1000, so this block begins right
    ''' after that one.
    ''' </summary>
    Public Addr_Adjust_1084 As UShort = 1084
    ''' <summary>
    ''' There are 22 entries, UA1系数 = 0 through 保留12 = 21, so 总数 = 22.
    ''' </summary>
    Enum Adjust
        UA1系数
        UB1系数
        UC1系数
        UA2系数
        UB2系数
        UC2系数
        IA系数
        IB系数
        IC系数
        水温电阻型系数
        油压电阻型系数
        液位电阻型系数
        电池电压系数
        D正电压系数
        功率因数系数
        控制器型号
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        总数
    End Enum
    ''' <summary>
    ''' The seven entries follow the same order as Monitor's 控制器时间年 through 控制器时间秒.
    ''' </summary>
    Enum AdjustDateTime
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        总数
    End Enum
    ''' <summary>
    ''' The value 72 equals Monitor.控制器时间年. Counting from here, AdjustDateTime entry k lines up with
    ''' Monitor entry 72 + k, so 控制器时间秒 = 6 matches Monitor's 78. This field is an Integer, while
    ''' most other bases are UShort.
    ''' </summary>
    Public AddrAdjustDateTime As Integer = 72
    ''' <summary>
    ''' Config_2000 holds 70 entries, 发动机类型 = 0 through 燃油消耗量 = 69. Counted from 2000, they end at
    ''' 2069, just before the 2070 base.
    ''' </summary>
    Public Addr_Config_2000 As UShort = 2000
    Enum Config_2000
        发动机类型
        市电不检测选项
        发电不检测选项
        加热器打开阈值
        加热器关闭阈值
        最长加热时间
        定时开机使能设置
        定时开机帯载设置
        定时开机循环选择
        定时开机日
        定时开机周
        定时开机时
        定时开机分
        定时开机运行时间
        不开机使能设置
        不开机循环选择
        不开机日
        不开机周
        不开机时
        不开机分
        不开机持续时间
        维护类型
        维护到期年
        维护到期月
        维护到期日
        维护密码
        开机界面使能
        开机界面延时
        过功率动作
        过功率阈值
        过功率返回值
        过功率延时值
        油箱容积使能
        油箱容积
        温度高停机动作
        SPN报警版本
        温度单位
        压力单位
        升速脉冲时间
        降速脉冲时间
        液位低停机报警百分比
        分闸时间
        发电电压互感器使能
        发电电压互感器初级
        发电电压互感器次级
        市电电压互感器使能
        市电电压互感器初级
        市电电压互感器次级
        有功功率带载百分比使能
        额定有功功率
        充电机电压采样选择
        保留4
        保留5
        发动机怠速转速
        ECU调速步长
        转速采样
        温度采样
        油压采样
        CAN波特率
        额定转速
        ECU通信地址
        冷却风机开阈值
        冷却风机关阈值
        最长冷却时间
        保留6
        RS485波特率
        尿素液位低警告
        升速时间
        ECU调速增益
        燃油消耗量
        总数
    End Enum
    Public Addr_Config_2070 As UShort = 2070
    ''' <summary>
    ''' Sixteen schedules stored as pairs: a weekly setting followed by its run time. Schedule k
    ''' takes values 2(k−1) and 2(k−1)+1. For example, schedule 3 uses 4 and 5, which give 2074 and
    ''' 2075 when added to the 2070 base.
    ''' </summary>
    Enum Config_2070
        定时开机每周设置1
        定时开机运行时间1
        定时开机每周设置2
        定时开机运行时间2
        定时开机每周设置3
        定时开机运行时间3
        定时开机每周设置4
        定时开机运行时间4
        定时开机每周设置5
        定时开机运行时间5
        定时开机每周设置6
        定时开机运行时间6
        定时开机每周设置7
        定时开机运行时间7
        定时开机每周设置8
        定时开机运行时间8
        定时开机每周设置9
        定时开机运行时间9
        定时开机每周设置10
        定时开机运行时间10
        定时开机每周设置11
        定时开机运行时间11
        定时开机每周设置12
        定时开机运行时间12
        定时开机每周设置13
        定时开机运行时间13
        定时开机每周设置14
        定时开机运行时间14
        定时开机每周设置15
        定时开机运行时间15
        定时开机每周设置16
        定时开机运行时间16
        总数
    End Enum

    Public Addr_Config_2100 As UShort = 2100
    ''' <summary>
    ''' There are 20 entries: two accumulated totals, four DPF pressure-difference entries, four
    ''' intake-temperature entries, and ten reserved slots, so 总数 = 20.
    ''' </summary>
    Enum Config_2100
        累计燃油消耗量
        累计尿素消耗量
        DPF压差高警告设置
        DPF压差高警告设置值
        DPF压差高警告返回值
        DPF压差高警告延时值
        进气口温度高动作
        进气口温度高设置值
        进气口温度高返回值
        进气口温度高延时
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        保留17
        保留18
        保留19
        总数
    End Enum
    Public Addr_Monitor2500 As UShort = 2500
    ''' <summary>
    ''' Six values are each split into a low and a high part, with the low part listed first. IA低位 =
    ''' 0 and IA高位 = 1, so value n's low part sits at 2n. For example, 视在功率低位 = 10.
    ''' </summary>
    Enum Monitor2500
        IA低位
        IA高位
        IB低位
        IB高位
        IC低位
        IC高位
        有功低位
        有功高位
        无功低位
        无功高位
        视在功率低位
        视在功率高位
        总数
    End Enum

    Public Addr_Config_3000 As UShort = 3000
    ''' <summary>
    ''' There are 60 OEM titles at 0 to 59, then 60 end-user titles at 60 to 119, then 主题选择 = 120,
    ''' so 总数 = 121.
    ''' </summary>
    Enum Config_3000
        OEM工厂主题1
        OEM工厂主题2
        OEM工厂主题3
        OEM工厂主题4
        OEM工厂主题5
        OEM工厂主题6
        OEM工厂主题7
        OEM工厂主题8
        OEM工厂主题9
        OEM工厂主题10
        OEM工厂主题11
        OEM工厂主题12
        OEM工厂主题13
        OEM工厂主题14
        OEM工厂主题15
        OEM工厂主题16
        OEM工厂主题17
        OEM工厂主题18
        OEM工厂主题19
        OEM工厂主题20
        OEM工厂主题21
        OEM工厂主题22
        OEM工厂主题23
        OEM工厂主题24
        OEM工厂主题25
        OEM工厂主题26
        OEM工厂主题27
        OEM工厂主题28
        OEM工厂主题29
        OEM工厂主题30
        OEM工厂主题31
        OEM工厂主题32
        OEM工厂主题33
        OEM工厂主题34
        OEM工厂主题35
        OEM工厂主题36
        OEM工厂主题37
        OEM工厂主题38
        OEM工厂主题39
        OEM工厂主题40
        OEM工厂主题41
        OEM工厂主题42
        OEM工厂主题43
        OEM工厂主题44
        OEM工厂主题45
        OEM工厂主题46
        OEM工厂主题47
        OEM工厂主题48
        OEM工厂主题49
        OEM工厂主题50
        OEM工厂主题51
        OEM工厂主题52
        OEM工厂主题53
        OEM工厂主题54
        OEM工厂主题55
        OEM工厂主题56
        OEM工厂主题57
        OEM工厂主题58
        OEM工厂主题59
        OEM工厂主题60
        终端用户主题1
        终端用户主题2
        终端用户主题3
        终端用户主题4
        终端用户主题5
        终端用户主题6
        终端用户主题7
        终端用户主题8
        终端用户主题9
        终端用户主题10
        终端用户主题11
        终端用户主题12
        终端用户主题13
        终端用户主题14
        终端用户主题15
        终端用户主题16
        终端用户主题17
        终端用户主题18
        终端用户主题19
        终端用户主题20
        终端用户主题21
        终端用户主题22
        终端用户主题23
        终端用户主题24
        终端用户主题25
        终端用户主题26
        终端用户主题27
        终端用户主题28
        终端用户主题29
        终端用户主题30
        终端用户主题31
        终端用户主题32
        终端用户主题33
        终端用户主题34
        终端用户主题35
        终端用户主题36
        终端用户主题37
        终端用户主题38
        终端用户主题39
        终端用户主题40
        终端用户主题41
        终端用户主题42
        终端用户主题43
        终端用户主题44
        终端用户主题45
        终端用户主题46
        终端用户主题47
        终端用户主题48
        终端用户主题49
        终端用户主题50
        终端用户主题51
        终端用户主题52
        终端用户主题53
        终端用户主题54
        终端用户主题55
        终端用户主题56
        终端用户主题57
        终端用户主题58
        终端用户主题59
        终端用户主题60
        主题选择
        总数
    End Enum
    ''' <summary>
    ''' This base is an Integer rather than a UShort, and it does not fall near any of the numbered
    ''' configuration bases above.
    ''' </summary>
    Public AddrEcuData As Integer = 161
    ''' <summary>
    ''' Values rise by one up to 上位机版本低 = 43. Then 再生进度百分比 is pinned at 59, so 44 to 58 belong to no
    ''' member. For that reason, 总数 here equals 71, not the member count of 57, and sizing by it
    ''' leaves 15 unused slots.
    ''' </summary>
    Enum EcuData
        燃气压力
        尾气氧含量
        涡前温度
        燃料阀位置
        尿素温度
        尿素温度2
        尿素浓度
        尿素消耗
        燃气温度
        SCR温度
        节气门位置2
        DPF烟尘量
        DPF灰烬量
        SCR出口温度
        DPF积碳量
        扭矩
        DPF再生提醒
        DPF再生禁止
        DPF再生状态
        DPF状态指示
        驾驶员报警
        燃料阀位置2
        曲轴箱压力
        中冷器温度
        排气口温度1
        排气口温度2
        排气口温度3
        排气口温度4
        排气口温度5
        排气口温度6
        排气口温度7
        排气口温度8
        排气口温度9
        排气口温度10
        排气口温度11
        排气口温度12
        排气口温度13
        排气口温度14
        排气口温度15
        排气口温度16
        燃气压力2
        SCR指示
        上位机版本高
        上位机版本低
        再生进度百分比 = 59
        再生成功标志
        ''' <summary>
        ''' Numbering continues from the pinned 59: 再生成功标志 = 60, T4温度 = 61 and T5温度 = 62.
        ''' </summary>
        T4温度
        T5温度
        DPF压差
        尿素实际喷射量
        累计尿素消耗低
        累计尿素消耗高
        再生后运行时间低
        再生后运行时间高
        节气门前压力
        排气背压
        总数
    End Enum
End Module
