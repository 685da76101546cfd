Option Explicit On
Option Strict On

Module Mod_Enum_7200N
    ''' <summary>
    ''' Chinese_Addr, mainotherString_Addr, Other_Addr and StartPic_Addr are above 65535, outside
    ''' the UShort range of the register bases below. Declaring them UShort would not compile.
    ''' </summary>
    Public Chinese_Addr As ULong = 134234112
    Public ChineseUcode_Addr As ULong = 20000
    Public mainotherString_Addr As ULong = 134266880
    Public Other_Addr As ULong = 134473728
    Public StartPic_Addr As ULong = 134250496
    Public Addr_JianKong As UShort = 0
    Public Addr_Monitor As UShort = 47
    ''' <summary>
    ''' This is a literal, not computed from the groups' 总数 values. When any group grows or shrinks,
    ''' it has to be changed by hand.
    ''' </summary>
    Public Config_Total As UInteger = 649 ''如果增加字节需要改这个值
    ''' <summary>
    ''' Each Addr_Config value is the first register of its group, and a member's register is the
    ''' base plus its enum ordinal. For example, Config_1400.额定功率 is ordinal 2, register 1402.
    ''' </summary>
    Public Addr_Config_1000 As UShort = 1000
    Public Addr_Config_1100 As UShort = 1100
    Public Addr_Config_1200 As UShort = 1200
    Public Addr_Config_1300 As UShort = 1300
    Public Addr_Config_1400 As UShort = 1400
    Public Addr_Config_1500 As UShort = 1500
    Public Addr_Config_1600 As UShort = 1600
    Public Addr_Config_1900 As UShort = 1900
    Public Addr_Config_2000 As UShort = 2000
    Public Addr_Config_2500 As UShort = 2500
    Public Addr_Config_3000 As UShort = 3000
    Public Addr_Config_4000 As UShort = 4000
    Public Addr_Config_4100 As UShort = 4100
    Public Addr_Config_4200 As UShort = 4200
    Public Addr_Config_4500 As UShort = 4500
    Public Addr_Config_4600 As UShort = 4600
    Public Addr_Config_4700 As UShort = 4700

#Region "枚举开关量1000"
    ''' <summary>
    ''' Every enum here ends in 总数. With implicit numbering, 总数 equals the number of members above
    ''' it, and new members must go above it. Here 市电使能设置 is 26 and 总数 is 27, so the group covers
    ''' 1000 to 1026.
    ''' </summary>
    Public Enum Config_1000
        ''' <summary>
        ''' 市电供电制式有3个值可选3P4L 3P3L 2L1PH 0
        ''' </summary>
        ''' <remarks></remarks>
        市电供电系统

        ''' <summary>
        ''' 1个数值 *100
        ''' </summary>
        ''' <remarks></remarks>
        市电额定电压

        ''' <summary>
        ''' 50HZ 60HZ二个
        ''' </summary>
        ''' <remarks></remarks>
        市电额定频率

        ''' <summary>
        ''' 一个数值 10+100
        ''' </summary>
        ''' <remarks></remarks>
        市电正常延时

        ''' <summary>
        ''' 一个数值 一个0.1
        ''' </summary>
        ''' <remarks></remarks>
        市电异常延时

        ''' <summary>
        ''' 0
        ''' 1
        ''' </summary>
        ''' <remarks></remarks>
        电压互感器使能

        ''' <summary>
        ''' 1-35kv 一个数值 1
        ''' </summary>
        ''' <remarks></remarks>
        电压互感器初级电压

        ''' <summary>
        ''' 一个数值 *1
        ''' </summary>
        ''' <remarks></remarks>
        电压互感器次级电压

        ''' <summary>
        ''' 0
        ''' 1
        ''' </summary>
        ''' <remarks></remarks>
        市电过压使能

        ''' <summary>
        ''' 一个数值 1
        ''' </summary>
        ''' <remarks></remarks>
        市电过压阈值


        ''' <summary>
        ''' 一个数值 1
        ''' </summary>
        ''' <remarks></remarks>
        市电过压返回值

        ''' <summary>
        ''' 一个数值 0.1
        ''' </summary>
        ''' <remarks></remarks>
        市电过压延时

        ''' <summary>
        ''' 0
        ''' 1
        ''' </summary>
        ''' <remarks></remarks>
        市电欠压使能

        ''' <summary>
        ''' 一个数值 1
        ''' </summary>
        ''' <remarks></remarks>
        市电欠压阈值

        ''' <summary>
        ''' 一个数值 1
        ''' </summary>
        ''' <remarks></remarks>
        市电欠压返回值

        ''' <summary>
        ''' 一个数值 0.1
        ''' </summary>
        ''' <remarks></remarks>
        市电欠压延时

        ''' <summary>
        ''' 0
        ''' 1
        ''' </summary>
        ''' <remarks></remarks>
        市电过频使能

        ''' <summary>
        ''' 一个数值 1
        ''' </summary>
        ''' <remarks></remarks>
        市电过频阈值

        ''' <summary>
        ''' 一个数值 1
        ''' </summary>
        ''' <remarks></remarks>
        市电过频返回值

        ''' <summary>
        ''' 一个数值 0.1
        ''' </summary>
        ''' <remarks></remarks>
        市电过频延时

        ''' <summary>
        ''' 0
        ''' 1
        ''' </summary>
        ''' <remarks></remarks>
        市电欠频使能

        ''' <summary>
        ''' 一个数值 1
        ''' </summary>
        ''' <remarks></remarks>
        市电欠频阈值

        ''' <summary>
        ''' 一个数值 1
        ''' </summary>
        ''' <remarks></remarks>
        市电欠频返回值

        ''' <summary>
        ''' 一个数值 0.1
        ''' </summary>
        ''' <remarks></remarks>
        市电欠频延时

        ''' <summary>
        ''' 0
        ''' 1
        ''' </summary>
        ''' <remarks></remarks>
        缺相监测使能

        ''' <summary>
        ''' 0
        ''' 1
        ''' </summary>
        ''' <remarks></remarks>
        逆相序监测使能


        市电使能设置

        总数

    End Enum


#End Region

#Region "枚举开关量1100"
    Public Enum Config_1100
        ''' <summary>
        ''' 总共2个数值 10+100
        ''' </summary>
        ''' <remarks></remarks>
        开机延时

        ''' <summary>
        ''' 总共2个数值 10+100
        ''' </summary>
        ''' <remarks></remarks>
        停机延时

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        预热时间

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        起动时间

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        起动间隔时间

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        安全运行时间

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        开机怠速时间

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        高速暖机时间

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        高速散热时间

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        停机怠速时间

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        得电停机时间

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        机组停稳时间

        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        机组过停稳时间
        ''' <summary>
        ''' 总共2个数值 0,250
        ''' </summary>
        ''' <remarks></remarks>
        起动成功时油压延时

        总数

    End Enum

#End Region

#Region "枚举开关量1106 "
    ''' <summary>
    ''' Each curve lists all eight X points and then all eight Y points, not X/Y pairs. The three
    ''' curves start at 0, 16 and 32. 油压第3个点Y is 16 + 8 + 2 = 26, address 1132.
    ''' </summary>
    Public Enum Config_1106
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
    ''' This is the base for Config_1106. BigConfig has no member for this group.
    ''' </summary>
    Public Addr_Config_1106 As UShort = 1106
#End Region

#Region "枚举开关量1200"
    ''' <summary>
    ''' The group has 39 members, 1200 to 1238. 起动充电电压 is 38.
    ''' </summary>
    Public Enum Config_1200
        ''' <summary>
        ''' 总共4个数值 1,3
        ''' </summary>
        ''' <remarks></remarks>
        发动机类型

        发动机齿数
        ''' <summary>
        ''' 总共4个数值 10+500
        ''' </summary>
        ''' <remarks></remarks>
        发动机额定转速

        ''' <summary>
        ''' 总共4个数值 10+500
        ''' </summary>
        ''' <remarks></remarks>
        带载转速

        ''' <summary>
        ''' 总共4个数值 0~99
        ''' </summary>
        ''' <remarks></remarks>
        速度信号丢失延时

        ''' <summary>
        ''' 总共2个数值 0,1
        ''' </summary>
        ''' <remarks></remarks>
        速度信号丢失动作


        ''' <summary>
        ''' 总共2个数值 0,1
        ''' </summary>
        ''' <remarks></remarks>
        超速停机使能


        ''' <summary>
        ''' 总共2个数值 50~200
        ''' </summary>
        ''' <remarks></remarks>
        超速停机百分比

        ''' <summary>
        ''' 总共2个数值 0~500
        ''' </summary>
        ''' <remarks></remarks>
        超速停机延时值

        ''' <summary>
        ''' 总共2个数值 0,1
        ''' </summary>
        ''' <remarks></remarks>
        欠速停机使能

        ''' <summary>
        ''' 总共2个数值 0~1000
        ''' </summary>
        ''' <remarks></remarks>
        欠速停机百分比

        ''' <summary>
        ''' 总共2个数值 0~25000
        ''' </summary>
        ''' <remarks></remarks>
        欠速停机延时值

        ''' <summary>
        ''' 总共2个数值 0,1
        ''' </summary>
        ''' <remarks></remarks>
        超速警告使能


        ''' <summary>
        ''' 总共2个数值 50~200
        ''' </summary>
        ''' <remarks></remarks>
        超速警告百分比


        ''' <summary>
        ''' 总共2个数值 0~200
        ''' </summary>
        ''' <remarks></remarks>
        超速警告返回值


        ''' <summary>
        ''' 总共2个数值 0~500
        ''' </summary>
        ''' <remarks></remarks>
        超速警告延时值

        ''' <summary>
        ''' 总共2个数值 0,1
        ''' </summary>
        ''' <remarks></remarks>
        欠速警告使能

        ''' <summary>
        ''' 总共2个数值 0~1000
        ''' </summary>
        ''' <remarks></remarks>
        欠速警告百分比

        ''' <summary>
        ''' 总共2个数值 0~1000
        ''' </summary>
        ''' <remarks></remarks>
        欠速警告返回值


        ''' <summary>
        ''' 总共2个数值 0~25000
        ''' </summary>
        ''' <remarks></remarks>
        欠速警告延时值

        ''' <summary>
        ''' 总共2个数值 10~ 25+10
        ''' </summary>
        ''' <remarks></remarks>
        电池额定电压

        ''' <summary>
        ''' 总共2个数值0,1
        ''' </summary>
        ''' <remarks></remarks>
        电池电压过高警告使能

        ''' <summary>
        ''' 总共2个数值70~140
        ''' </summary>
        ''' <remarks></remarks>
        电池电压过高百分比

        ''' <summary>
        ''' 总共2个数值0~140
        ''' </summary>
        ''' <remarks></remarks>
        电池电压过高返回值

        ''' <summary>
        ''' 总共2个数值0~120
        ''' </summary>
        ''' <remarks></remarks>
        电池电压过高延时值

        ''' <summary>
        ''' 总共2个数值 0~1
        ''' </summary>
        ''' <remarks></remarks>
        电池电压过低警告使能

        ''' <summary>
        ''' 总共2个数值 0~140
        ''' </summary>
        ''' <remarks></remarks>
        电池电压过低百分比

        ''' <summary>
        ''' 总共2个数值 0~140
        ''' </summary>
        ''' <remarks></remarks>
        电池电压过低返回值

        ''' <summary>
        ''' 总共2个数值 0~120
        ''' </summary>
        ''' <remarks></remarks>
        电池电压过低延时值

        ''' <summary>
        ''' 总共2个数值 0,1
        ''' </summary>
        ''' <remarks></remarks>
        充电失败警告使能

        ''' <summary>
        ''' 总共2个数值 静止时的频率或0~1000
        ''' </summary>
        ''' <remarks></remarks>
        充电失败警告百分比

        ''' <summary>
        ''' 总共2个数值 0~1000
        ''' </summary>
        ''' <remarks></remarks>
        充电失败警告返回值

        ''' <summary>
        ''' 总共2个数值 0~25000
        ''' </summary>
        ''' <remarks></remarks>
        充电失败警告延时值


        ''' <summary>
        ''' 总共2个数值 0~6 +1 1-6‘
        ''' </summary>
        ''' <remarks></remarks>
        起动次数

        ''' <summary>
        ''' 总共2个数值 0-2 0未启用 1转速 2油压 3转速和油压‘
        ''' </summary>
        ''' <remarks></remarks>
        起动成功条件内容

        ''' <summary>
        ''' 总共2个数值 0.2/HZ~300/HZ‘
        ''' </summary>
        ''' <remarks></remarks>
        起动成功频率

        ''' <summary>
        ''' 总共2个数值 0.2/RPM~6000/RPM
        ''' </summary>
        ''' <remarks></remarks>
        起动成功转速
        ''' <summary>
        ''' 总共2个数值 0.0/KPA~655/KPA
        ''' </summary>
        ''' <remarks></remarks>
        起动成功油压

        ''' <summary>
        ''' 总共2个数值 0.2/V~30.0/V
        ''' </summary>
        ''' <remarks>V2.17 全部起动停机由两组构成应全部参数改为两组</remarks>
        起动充电电压

        总数

    End Enum
#End Region

#Region "枚举1300"
    ''' <summary>
    ''' The group has 39 members, 1300 to 1338. 缺相监测使能 and 逆相序监测使能 are 37 and 38 here, while the
    ''' same names in Config_1000 are 24 and 25.
    ''' </summary>
    Public Enum Config_1300
        交流供电模式 '总共1个数值 0-26+1
        发电机极数 '总共1个数值 2-10 1为2极 2为4极 5为10极
        发电额定电压 '总共1个数值 10-30000 含小数倍率100
        带载电压 '总共1个数值 10-30000 小数倍率100
        发电额定频率 '总共1个数值 5-2500 小数倍率100
        带载频率 '总共1个数值 5-2500 小数倍率100
        电压互感器使能 '总共2个数值 0/1
        电压互感器初级电压 '1-35kV
        电压互感器次级电压 '总共1个数值 小数倍率1 1-500V
        发电过压停机使能 '总共2个数值 0/1
        发电过压停机百分比 '总共2个数值 120 小数倍率1 100-160%
        发电过压停机延时值 '总共2个数值 0.5S 小数倍率0.1 0.0-99.9S
        发电欠压停机使能 '总共2个数值 0/1
        发电欠压停机百分比 '总共2个数值 70% 小数倍率1 40-100%
        发电欠压停机延时值 '总共2个数值 0.5S 小数倍率0.1 0.0-99.9S
        超频停机使能 '总共2个数值 0/1
        超频停机百分比 '总共2个数值 500%，小数倍率1，105-200%
        超频停机延时值 '总共2个数值 0.0S，小数倍率0.1，0.0-99.9s
        欠频停机使能 '总共2个数值 0/293
        欠频停机百分比 '总共2个数值 70%，小数倍率1，40-100%
        欠频停机延时值 '总共2个数值 0.5S 小数倍率0.1，0.0-99.9s
        发电过压警告使能 '总共2个数值 0/1
        发电过压警告百分比 '总共2个数值 1100%，小数倍率1，100-140%
        发电过压警告返回值 '总共2个数值 130%，小数倍率，0-140%
        发电过压警告延时值 '总共2个数值 0.5S，小数倍率，0.0-99.9s
        发电欠压警告使能 '总共2个数值 0/1
        发电欠压警告百分比 '总共2个数值 90%，小数倍率1，40-100%
        发电欠压警告返回值 '总共2个数值 90%，小数倍率1，40-100%
        发电欠压警告延时值
        超频警告使能
        超频警告百分比
        超频警告返回值
        超频警告延时值
        欠频警告使能
        欠频警告百分比
        欠频警告返回值
        欠频警告延时值
        缺相监测使能
        逆相序监测使能

        总数
    End Enum

#End Region

#Region "枚举配置'1400'"
    ''' <summary>
    ''' The group has 19 members, 1400 to 1418.
    ''' </summary>
    Public Enum Config_1400
        发电电流互感器变比 '0-7300，小数倍率1
        额定满载电流 '10-6500，小数倍率1
        额定功率 '10-4500，小数倍率1
        过流保护使能 '总共2个数值 0/1
        过载电流 '总共2个数值 *100 20-360%
        过流保护动作 ' 总共2个数值 0~3
        过流延时类型选择 '总共2个数值 0~3
        延时1延时值 '总共2个数值 0.0-99.9s
        延时2延时倍率 '总共2个数值 0~30
        逆功率保护使能 '总共2个数值 0~1
        逆功率百分比 '总共2个数值 小数倍率1 0-100%
        逆功率返回值 '总共2个数值 小数倍率0 -100%-0%
        逆功率延时值 '总共2个数值 小数倍率0.1秒 0.0-25.0
        逆功率动作 '总共2个数值 0或1
        过功率保护使能 '总共2个数值 小数倍率1 0-100%
        过功率百分比 '总共2个数值 小数倍率1 0-100%
        过功率返回值 '总共2个数值 小数倍率0 0-100%
        过功率延时值 '总共2个数值 小数倍率0.1秒 0.0-25.0
        过功率动作 '总共2个数值 0到1

        总数
    End Enum
#End Region

#Region "枚举开关量1500"
    ''' <summary>
    ''' The group has six members, 1500 to 1505.
    ''' </summary>
    Public Enum Config_1500
        开关转换间隔
        合闸时间
        分闸时间
        转换检测延时
        转换失败警告使能
        分闸检测使能
        总数
    End Enum
#End Region

#Region "枚举开关量1600"
    ''' <summary>
    ''' The group has 16 members, 1600 to 1615. ECU类型 is 8 and SPN类型 is 9.
    ''' </summary>
    Public Enum Config_1600
        ''' <summary>
        ''' 总共2个数值 0~1
        ''' </summary>
        ''' <remarks></remarks>
        模块上电模式

        ''' <summary>
        ''' 总共2个数值 1~254
        ''' </summary>
        ''' <remarks></remarks>
        模块地址

        ''' <summary>
        ''' 总共4个数值 0~1
        ''' </summary>
        ''' <remarks></remarks>
        语言选择

        ''' <summary>
        ''' 总共4个数值 0~256256256256 +1 0-3
        ''' </summary>
        ''' <remarks></remarks>
        口令设置

        ''' <summary>
        ''' 总共2个数值 0~9
        ''' </summary>
        ''' <remarks></remarks>
        通信口1设置

        ''' <summary>
        ''' 总共2个数值 0~9
        ''' </summary>
        ''' <remarks></remarks>
        通信口2设置

        ''' <summary>
        ''' 总共2个数值 0~999999+1 1-1000000
        ''' </summary>
        ''' <remarks></remarks>
        主页显示选择

        ''' <summary>
        ''' 总共2个数值 0~1
        ''' </summary>
        ''' <remarks></remarks>
        通信停止位设置

        ''' <summary>
        ''' 总共2个数值 0-9 ecu类型
        ''' </summary>
        ''' <remarks></remarks>
        ECU类型

        ''' <summary>
        ''' 总共2个数值 0-XX spn类型
        ''' </summary>
        ''' <remarks></remarks>
        SPN类型

        ''' <summary>
        ''' 总共4个数值 600~6000
        ''' </summary>
        ''' <remarks></remarks>
        怠速转速

        ''' <summary>
        ''' 总共2个数值 0,1
        ''' </summary>
        ''' <remarks></remarks>
        转速采样选择


        ''' <summary>
        ''' 总共2个数值 0,1
        ''' </summary>
        ''' <remarks></remarks>
        压力采样选择

        ''' <summary>
        ''' 总共2个数值 3 2C 3F 0~2
        ''' </summary>
        ''' <remarks></remarks>
        温度采样选择

        ''' <summary>
        ''' 总共2个数值 3 0 1 2
        ''' </summary>
        ''' <remarks></remarks>
        压力单位

        ''' <summary>
        ''' 总共2个数值 0~1
        ''' </summary>
        ''' <remarks></remarks>
        ECU运行时间显示使能

        总数

    End Enum
#End Region

#Region "枚举开关量1900"
    ''' <summary>
    ''' The 自定义周时间点 entries are 16 groups of four (日, 时, 分, 时长) starting at 18. Group k starts at 18
    ''' + 4 × (k − 1), so point 16 时长 is 81, address 1981. 总数 is 94, so the group ends at 1993,
    ''' below 2000.
    ''' </summary>
    Public Enum Config_1900
        定时开机使能设置
        定时开机帯载设置
        定时开机循环选择
        定时开机每月的日设置
        定时开机每周周几设置
        定时开机时间小时
        定时开机时间分钟
        定时开机运行时间
        维护使能设置
        ''' <summary>
        ''' 开关量1902 + 闪烁 静止时间
        ''' </summary>
        ''' <remarks>  为0 取消记时并恢复静止时间</remarks>
        维护时间设置
        ''' <summary>
        ''' //到时动作类型，0不记录，1记录显示，2记录显示跳闸停机
        ''' </summary>
        ''' <remarks></remarks>
        维护时间到动作类型
        不开机使能设置
        不开机循环选择
        不开机每月的日设置
        不开机每周的周几设置
        不开机时间小时
        不开机时间分钟
        不开机持续时间分钟

        自定义周时间点1日
        自定义周时间点1时
        自定义周时间点1分
        自定义周时间点1时长
        自定义周时间点2日
        自定义周时间点2时
        自定义周时间点2分
        自定义周时间点2时长
        自定义周时间点3日
        自定义周时间点3时
        自定义周时间点3分
        自定义周时间点3时长
        自定义周时间点4日
        自定义周时间点4时
        自定义周时间点4分
        自定义周时间点4时长
        自定义周时间点5日
        自定义周时间点5时
        自定义周时间点5分
        自定义周时间点5时长
        自定义周时间点6日
        自定义周时间点6时
        自定义周时间点6分
        自定义周时间点6时长
        自定义周时间点7日
        自定义周时间点7时
        自定义周时间点7分
        自定义周时间点7时长
        自定义周时间点8日
        自定义周时间点8时
        自定义周时间点8分
        自定义周时间点8时长
        自定义周时间点9日
        自定义周时间点9时
        自定义周时间点9分
        自定义周时间点9时长
        自定义周时间点10日
        自定义周时间点10时
        自定义周时间点10分
        自定义周时间点10时长
        自定义周时间点11日
        自定义周时间点11时
        自定义周时间点11分
        自定义周时间点11时长
        自定义周时间点12日
        自定义周时间点12时
        自定义周时间点12分
        自定义周时间点12时长
        自定义周时间点13日
        自定义周时间点13时
        自定义周时间点13分
        自定义周时间点13时长
        自定义周时间点14日
        自定义周时间点14时
        自定义周时间点14分
        自定义周时间点14时长
        自定义周时间点15日
        自定义周时间点15时
        自定义周时间点15分
        自定义周时间点15时长
        自定义周时间点16日
        自定义周时间点16时
        自定义周时间点16分
        自定义周时间点16时长

        维护警告1时间设置
        维护警告2时间设置
        维护报警字符1
        维护报警字符2
        维护报警字符3
        维护报警字符4
        维护报警字符5
        维护报警字符6
        维护报警字符7
        维护报警字符8
        维护报警字符9
        维护报警字符10

        总数
    End Enum
#End Region

#Region "枚举配置'2000'"
    ''' <summary>
    ''' Each sensor block has 43 members in the same order, so a field of sensor N sits at (N − 1) ×
    ''' 43 plus its offset in sensor 1. For example, 传感器3类型 is 86, address 2086. The five blocks end
    ''' at 214, address 2214, below 2500. Adding a field to one sensor breaks this arithmetic for
    ''' every later sensor.
    ''' </summary>
    Public Enum Config_2000
        '''传感器1
        传感器1类型 ''总共1个数值 0~13
        传感器1曲线类型 ''总共1个数值 1~15
        传感器1开路动作 '' 总共1个开关量 0或1
        传感器1上限停机值使能 '总共1个数值 0/1
        传感器1上限停机值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器1上限停机值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器1下限停机值使能 '总共1个数值 0/1
        传感器1下限停机值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器1下限停机值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器1上限警告值使能  '总共1个数值 0/1
        传感器1上限警告值阈值或百分比  '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器1上限警告值返回值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器1上限警告值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器1下限警告值使能 '总共1个数值 0/1
        传感器1下限警告值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器1下限警告值返回值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器1下限警告值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器1第1个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器1第2个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器1第3个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器1第4个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器1第5个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器1第6个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器1第7个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器1第8个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器1第1个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器1第2个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器1第3个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器1第4个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器1第5个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器1第6个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器1第7个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器1第8个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        '总共2个数值
        传感器1字符串1 ''总共2个开关量
        传感器1字符串2 ''总共2个开关量
        传感器1字符串3 ''总共2个开关量
        传感器1字符串4 ''总共2个开关量
        传感器1字符串5 ''总共2个开关量
        传感器1字符串6 ''总共2个开关量
        传感器1字符串7 ''总共2个开关量
        传感器1字符串8 ''总共2个开关量
        传感器1字符串9 ''总共2个开关量
        传感器1字符串10 ''总共2个开关量

        '''传感器2
        传感器2类型 ''总共1个数值 0~13
        传感器2曲线类型 ''总共1个数值 1~15
        传感器2开路动作 '' 总共1个开关量 0或1
        传感器2上限停机值使能 '总共1个数值 0/1
        传感器2上限停机值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器2上限停机值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器2下限停机值使能 '总共1个数值 0/1
        传感器2下限停机值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器2下限停机值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器2上限警告值使能  '总共1个数值 0/1
        传感器2上限警告值阈值或百分比  '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器2上限警告值返回值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器2上限警告值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器2下限警告值使能 '总共1个数值 0/1
        传感器2下限警告值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器2下限警告值返回值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器2下限警告值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器2第1个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器2第2个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器2第3个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器2第4个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器2第5个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器2第6个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器2第7个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器2第8个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器2第1个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器2第2个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器2第3个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器2第4个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器2第5个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器2第6个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器2第7个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器2第8个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        '总共2个数值
        传感器2字符串1 ''总共2个开关量
        传感器2字符串2 ''总共2个开关量
        传感器2字符串3 ''总共2个开关量
        传感器2字符串4 ''总共2个开关量
        传感器2字符串5 ''总共2个开关量
        传感器2字符串6 ''总共2个开关量
        传感器2字符串7 ''总共2个开关量
        传感器2字符串8 ''总共2个开关量
        传感器2字符串9 ''总共2个开关量
        传感器2字符串10 ''总共2个开关量

        '''传感器3
        传感器3类型 ''总共1个数值 0~13
        传感器3曲线类型 ''总共1个数值 1~15
        传感器3开路动作 '' 总共1个开关量 0或1
        传感器3上限停机值使能 '总共1个数值 0/1
        传感器3上限停机值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器3上限停机值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器3下限停机值使能 '总共1个数值 0/1
        传感器3下限停机值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器3下限停机值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器3上限警告值使能  '总共1个数值 0/1
        传感器3上限警告值阈值或百分比  '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器3上限警告值返回值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器3上限警告值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器3下限警告值使能 '总共1个数值 0/1
        传感器3下限警告值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器3下限警告值返回值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器3下限警告值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器3第1个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器3第2个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器3第3个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器3第4个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器3第5个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器3第6个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器3第7个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器3第8个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器3第1个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器3第2个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器3第3个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器3第4个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器3第5个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器3第6个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器3第7个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器3第8个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        '总共2个数值
        传感器3字符串1 ''总共2个开关量
        传感器3字符串2 ''总共2个开关量
        传感器3字符串3 ''总共2个开关量
        传感器3字符串4 ''总共2个开关量
        传感器3字符串5 ''总共2个开关量
        传感器3字符串6 ''总共2个开关量
        传感器3字符串7 ''总共2个开关量
        传感器3字符串8 ''总共2个开关量
        传感器3字符串9 ''总共2个开关量
        传感器3字符串10 ''总共2个开关量

        '''传感器4
        传感器4类型 ''总共1个数值 0~13
        传感器4曲线类型 ''总共1个数值 1~15
        传感器4开路动作 '' 总共1个开关量 0或1
        传感器4上限停机值使能 '总共1个数值 0/1
        传感器4上限停机值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器4上限停机值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器4下限停机值使能 '总共1个数值 0/1
        传感器4下限停机值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器4下限停机值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器4上限警告值使能  '总共1个数值 0/1
        传感器4上限警告值阈值或百分比  '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器4上限警告值返回值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器4上限警告值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器4下限警告值使能 '总共1个数值 0/1
        传感器4下限警告值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器4下限警告值返回值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器4下限警告值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器4第1个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器4第2个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器4第3个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器4第4个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器4第5个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器4第6个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器4第7个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器4第8个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器4第1个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器4第2个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器4第3个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器4第4个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器4第5个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器4第6个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器4第7个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器4第8个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        '总共2个数值
        传感器4字符串1 ''总共2个开关量
        传感器4字符串2 ''总共2个开关量
        传感器4字符串3 ''总共2个开关量
        传感器4字符串4 ''总共2个开关量
        传感器4字符串5 ''总共2个开关量
        传感器4字符串6 ''总共2个开关量
        传感器4字符串7 ''总共2个开关量
        传感器4字符串8 ''总共2个开关量
        传感器4字符串9 ''总共2个开关量
        传感器4字符串10 ''总共2个开关量

        '''传感器5
        传感器5类型 ''总共1个数值 0~13
        传感器5曲线类型 ''总共1个数值 1~15
        传感器5开路动作 '' 总共1个开关量 0或1
        传感器5上限停机值使能 '总共1个数值 0/1
        传感器5上限停机值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器5上限停机值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器5下限停机值使能 '总共1个数值 0/1
        传感器5下限停机值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器5下限停机值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器5上限警告值使能  '总共1个数值 0/1
        传感器5上限警告值阈值或百分比  '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器5上限警告值返回值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器5上限警告值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器5下限警告值使能 '总共1个数值 0/1
        传感器5下限警告值阈值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器5下限警告值返回值或百分比 '总共1个数值，小数倍率1 1-13 阈值0~4000 百分比0-200，根据传感器类型
        传感器5下限警告值延时值 '总共1个数值 小数倍率0.1 0.0-99.9s
        传感器5第1个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器5第2个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器5第3个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器5第4个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器5第5个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器5第6个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器5第7个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器5第8个点X电阻 '总共1个数值 小数倍率1，0.0-6000ohms
        传感器5第1个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器5第2个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器5第3个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器5第4个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器5第5个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器5第6个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器5第7个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        传感器5第8个点Y值 '总共1个数值 根据传感器类型，小数倍率1
        '总共2个数值
        传感器5字符串1 ''总共2个开关量
        传感器5字符串2 ''总共2个开关量
        传感器5字符串3 ''总共2个开关量
        传感器5字符串4 ''总共2个开关量
        传感器5字符串5 ''总共2个开关量
        传感器5字符串6 ''总共2个开关量
        传感器5字符串7 ''总共2个开关量
        传感器5字符串8 ''总共2个开关量
        传感器5字符串9 ''总共2个开关量
        传感器5字符串10 ''总共2个开关量

        总数
    End Enum
#End Region

#Region "枚举配置2500"
    ''' <summary>
    ''' Each input block has 15 members: 设置, four settings, then ten display strings. Input N 设置 is
    ''' at 15 × (N − 1), so input 3 设置 is 30, address 2530. 总数 is 45.
    ''' </summary>
    Public Enum Config_2500
        '开关量输入配置
        '输入1配置
        开关量输入口1设置 '总共2个数值 其中 0~13 0~15
        开关量输入口1有效类型 '总共2个数值
        开关量输入口1有效范围 '总共2个数值
        开关量输入口1有效动作 '总共2个数值
        开关量输入口1输入延时 '总共2个数值 0~2000 0-20.00s
        开关量输入口1显示字符串1 '2个数值 开关量 可选字符串
        开关量输入口1显示字符串2 '2个数值 开关量 可选字符串
        开关量输入口1显示字符串3 '2个数值 开关量 可选字符串
        开关量输入口1显示字符串4 '2个数值 开关量 可选字符串
        开关量输入口1显示字符串5 '2个数值 开关量 可选字符串
        开关量输入口1显示字符串6 '2个数值 开关量 可选字符串
        开关量输入口1显示字符串7 '2个数值 开关量 可选字符串
        开关量输入口1显示字符串8 '2个数值 开关量 可选字符串
        开关量输入口1显示字符串9 '2个数值 开关量 可选字符串
        开关量输入口1显示字符串10 '2个数值 开关量 可选字符串

        '输入2配置
        开关量输入口2设置 '总共2个数值 其中 0~13 0~15
        开关量输入口2有效类型 '总共2个数值
        开关量输入口2有效范围 '总共2个数值
        开关量输入口2有效动作 '总共2个数值
        开关量输入口2输入延时 '总共2个数值 0~2000 0-20.00s
        开关量输入口2显示字符串1 '2个数值 开关量 可选字符串
        开关量输入口2显示字符串2 '2个数值 开关量 可选字符串
        开关量输入口2显示字符串3 '2个数值 开关量 可选字符串
        开关量输入口2显示字符串4 '2个数值 开关量 可选字符串
        开关量输入口2显示字符串5 '2个数值 开关量 可选字符串
        开关量输入口2显示字符串6 '2个数值 开关量 可选字符串
        开关量输入口2显示字符串7 '2个数值 开关量 可选字符串
        开关量输入口2显示字符串8 '2个数值 开关量 可选字符串
        开关量输入口2显示字符串9 '2个数值 开关量 可选字符串
        开关量输入口2显示字符串10 '2个数值 开关量 可选字符串

        '输入3配置
        开关量输入口3设置 '总共2个数值 其中 0~13 0~15
        开关量输入口3有效类型 '总共2个数值
        开关量输入口3有效范围 '总共2个数值
        开关量输入口3有效动作 '总共2个数值
        开关量输入口3输入延时 '总共2个数值 0~2000 0-20.00s
        开关量输入口3显示字符串1 '2个数值 开关量 可选字符串
        开关量输入口3显示字符串2 '2个数值 开关量 可选字符串
        开关量输入口3显示字符串3 '2个数值 开关量 可选字符串
        开关量输入口3显示字符串4 '2个数值 开关量 可选字符串
        开关量输入口3显示字符串5 '2个数值 开关量 可选字符串
        开关量输入口3显示字符串6 '2个数值 开关量 可选字符串
        开关量输入口3显示字符串7 '2个数值 开关量 可选字符串
        开关量输入口3显示字符串8 '2个数值 开关量 可选字符串
        开关量输入口3显示字符串9 '2个数值 开关量 可选字符串
        开关量输入口3显示字符串10 '2个数值 开关量 可选字符串

        总数

    End Enum
#End Region

#Region "枚举配置3000"

    ''' <summary>
    ''' Each output is a pair with 有效类型 first and 设置 second, the reverse of Config_2500 where 设置
    ''' leads. Output N 设置 is at 2N − 1, so output 3 设置 is 5, address 3005.
    ''' </summary>
    Public Enum Config_3000
        开关量输出口1有效类型
        开关量输出口1设置
        开关量输出口2有效类型
        开关量输出口2设置
        开关量输出口3有效类型
        开关量输出口3设置
        总数

    End Enum

#End Region

#Region "枚举4000 4100 4200"

    ''' <summary>
    ''' Config_4000, Config_4100 and Config_4200 have identical member lists, so a member has the
    ''' same offset in each. 额定功率 is 9, at 4009, 4109 and 4209. Adding a member to one list and not
    ''' the others breaks this. 总数 is 10.
    ''' </summary>
    Public Enum Config_4000

        使能设置
        交流线制市电
        交流线制发电
        额定电压市电
        额定电压发电
        额定频率市电
        额定频率发电
        额定转速
        额定电流
        额定功率

        总数

    End Enum

    ''' <summary>
    ''' The order must match Config_4000 member for member.
    ''' </summary>
    Public Enum Config_4100

        使能设置
        交流线制市电
        交流线制发电
        额定电压市电
        额定电压发电
        额定频率市电
        额定频率发电
        额定转速
        额定电流
        额定功率

        总数
    End Enum

    ''' <summary>
    ''' The order must match Config_4000 member for member.
    ''' </summary>
    Public Enum Config_4200
        使能设置
        交流线制市电
        交流线制发电
        额定电压市电
        额定电压发电
        额定频率市电
        额定频率发电
        额定转速
        额定电流
        额定功率
        总数
    End Enum
#End Region

#Region "枚举4500"

    ''' <summary>
    ''' The group has four members, 4500 to 4503.
    ''' </summary>
    Public Enum Config_4500
        主备循环开机使能
        主备机选择
        循环运行时间分
        循环停机时间分
        总数
    End Enum

#End Region

#Region "枚举4600"
    ''' <summary>
    ''' 网络通信使能 is 0 and DHPC使能 is 1. Each address is then spread over consecutive members in order:
    ''' IP 2 to 5, MAC 6 to 11, 子网掩码 12 to 15, 网关 16 to 19 and DNS 20 to 23. IP地址3 is 4604. 总数 is
    ''' 26.
    ''' </summary>
    Public Enum Config_4600
        网络通信使能
        DHPC使能
        IP地址1
        IP地址2
        IP地址3
        IP地址4
        MAC地址1
        MAC地址2
        MAC地址3
        MAC地址4
        MAC地址5
        MAC地址6
        子网掩码1
        子网掩码2
        子网掩码3
        子网掩码4
        网关IP1
        网关IP2
        网关IP3
        网关IP4
        DNS地址1
        DNS地址2
        DNS地址3
        DNS地址4
        TCPMODBUS通信使能
        ''' <summary>
        ''' //添加的
        ''' </summary>
        ''' <remarks></remarks>
        云监控通信使能
        总数
    End Enum
#End Region

#Region "枚举4700"
    ''' <summary>
    ''' Text fields take runs of consecutive members: 站点名称 0 to 19, URL 20 to 39, 注册用户名 40 to 49 and
    ''' 模块密码 50 to 57. Lengthening any of them moves every later field. 服务器端口号 is 58, 服务器设置 is 68
    ''' and 总数 is 69.
    ''' </summary>
    Public Enum Config_4700
        站点名称1
        站点名称2
        站点名称3
        站点名称4
        站点名称5
        站点名称6
        站点名称7
        站点名称8
        站点名称9
        站点名称10
        站点名称11
        站点名称12
        站点名称13
        站点名称14
        站点名称15
        站点名称16
        站点名称17
        站点名称18
        站点名称19
        站点名称20
        ''' <summary>
        ''' URL1 is 20, address 4720.
        ''' </summary>
        URL1
        URL2
        URL3
        URL4
        URL5
        URL6
        URL7
        URL8
        URL9
        URL10
        URL11
        URL12
        URL13
        URL14
        URL15
        URL16
        URL17
        URL18
        URL19
        URL20
        注册用户名1
        注册用户名2
        注册用户名3
        注册用户名4
        注册用户名5
        注册用户名6
        注册用户名7
        注册用户名8
        注册用户名9
        注册用户名10
        模块密码1
        模块密码2
        模块密码3
        模块密码4
        模块密码5
        模块密码6
        模块密码7
        模块密码8
        服务器端口号
        ''' <summary>
        ''' //	2
        ''' </summary>
        ''' <remarks></remarks>
        经度1
        经度2
        纬度1
        纬度2
        海拔1
        海拔2
        历史数据间隔
        实时数据上传间隔
        ''' <summary>
        ''' 保留
        ''' </summary>
        ''' <remarks></remarks>
        保留
        ''' <summary>
        ''' //	服务器设置
        ''' </summary>
        ''' <remarks></remarks>
        服务器设置
        总数
    End Enum
#End Region

#Region "枚举GSM1700"
    ''' <summary>
    ''' Unlike the other group bases, this one is a Const UInteger, and BigConfig has no entry for
    ''' it.
    ''' </summary>
    Public Const Addr_Config_GSM_1700 As UInteger = 1700
    ''' <summary>
    ''' SMS使能 is 0. Five phone entries follow, each one 使能 plus the ten members after it: 1 to 11,
    ''' 12 to 22, 23 to 33, 34 to 44 and 45 to 55. 描述 fills 56 to 75, 短信通知内容设置 76 to 95, and
    ''' 短信回传内容设置 96 to 105. 总数 is 136, so the group covers 1700 to 1835, clear of 1900.
    ''' </summary>
    Public Enum Config_GSM_1700
        SMS使能
        电话号码1使能
        电话号码11
        电话号码12
        电话号码13
        电话号码14
        电话号码15
        电话号码16
        电话号码17
        电话号码18
        电话号码19
        电话号码110
        电话号码2使能
        电话号码21
        电话号码22
        电话号码23
        电话号码24
        电话号码25
        电话号码26
        电话号码27
        电话号码28
        电话号码29
        电话号码210
        电话号码3使能
        电话号码31
        电话号码32
        电话号码33
        电话号码34
        电话号码35
        电话号码36
        电话号码37
        电话号码38
        电话号码39
        电话号码310
        电话号码4使能
        电话号码41
        电话号码42
        电话号码43
        电话号码44
        电话号码45
        电话号码46
        电话号码47
        电话号码48
        电话号码49
        电话号码410
        电话号码5使能
        电话号码51
        电话号码52
        电话号码53
        电话号码54
        电话号码55
        电话号码56
        电话号码57
        电话号码58
        电话号码59
        电话号码510
        描述1
        描述2
        描述3
        描述4
        描述5
        描述6
        描述7
        描述8
        描述9
        描述10
        描述11 '' 如果启用长字符串则改变下一个值
        描述12
        描述13
        描述14
        描述15
        描述16
        描述17
        描述18
        描述19
        描述20
        ''报警设置
        短信通知内容设置1
        短信通知内容设置2
        短信通知内容设置3
        短信通知内容设置4
        短信通知内容设置5
        短信通知内容设置6
        短信通知内容设置7
        短信通知内容设置8
        短信通知内容设置9
        短信通知内容设置10
        短信通知内容设置11
        短信通知内容设置12
        短信通知内容设置13
        短信通知内容设置14
        短信通知内容设置15
        短信通知内容设置16
        短信通知内容设置17
        短信通知内容设置18
        短信通知内容设置19
        短信通知内容设置20
        短信回传内容设置1
        短信回传内容设置2
        短信回传内容设置3
        短信回传内容设置4
        短信回传内容设置5
        短信回传内容设置6
        短信回传内容设置7
        短信回传内容设置8
        短信回传内容设置9
        短信回传内容设置10
        短信通信失败动作类型
        ''' <summary>
        ''' GPRS使能 is 107 and APN1 to APN20 are 108 to 127 (addresses 1808 to 1827). GPS使能 is 128.
        ''' Its position and altitude members are 129 to 134 and share their names with Config_4700
        ''' members at different offsets.
        ''' </summary>
        GPRS使能
        APN1
        APN2
        APN3
        APN4
        APN5
        APN6
        APN7
        APN8
        APN9
        APN10
        APN11
        APN12
        APN13
        APN14
        APN15
        APN16
        APN17
        APN18
        APN19
        APN20
        GPS使能
        经度1
        经度2
        纬度1
        纬度2
        海拔1
        海拔2
        E01_4G使能
        总数
    End Enum
#End Region

#Region "遥控配置"
    ''' <summary>
    ''' Values are explicit and not sequential. No member uses 5 to 7, 9 to 10, 12 to 14, 17 to 19
    ''' or 25 to 29. Values 0 to 22 equal the ordinals of the matching HGM7100_Fun05 members (下翻 8
    ''' is 遥控下翻按键, 油机快速停机 15 is 遥控油机快速停机). 23 and 24 do not match: in HGM7100_Fun05, 23 is 遥控输出口4输出.
    ''' Values above 22 cannot be translated between the two by number.
    ''' </summary>
    Public Enum Fun_05
        开机 = 0
        停机 = 1
        试机 = 2
        自动 = 3
        手动 = 4
        下翻 = 8
        确定翻页 = 11
        油机快速停机 = 15
        油机紧急报警停机 = 16
        遥控输出口1输出 = 20
        遥控输出口2输出 = 21
        遥控输出口3输出 = 22


        发电 = 23

        市电 = 24

        锁机 = 30

    End Enum
    ''' <summary>
    ''' Ordinals here are implicit, so the 保留 members fix the later positions. Removing 保留1 and 保留2
    ''' would move 遥控油机快速停机 from 15 to 13.
    ''' </summary>
    Public Enum HGM7100_Fun05
        遥控开机按键
        遥控停机按键
        遥控试机按键
        遥控自动按键
        遥控手动按键
        遥控市电合分闸按键
        遥控发电合分闸按键
        遥控上翻按键
        遥控下翻按键
        遥控向左按键
        遥控向右按键
        遥控确定按键翻页按键
        遥控消音按键
        保留1
        保留2
        遥控油机快速停机
        遥控油机紧急报警停机
        保留3
        保留4
        保留5
        遥控输出口1输出
        遥控输出口2输出
        遥控输出口3输出
        遥控输出口4输出
        遥控输出口5输出
        遥控输出口6输出
        遥控输出口7输出
        遥控输出口8输出
        遥控输出口9输出
        遥控输出口10输出
        总数
    End Enum
#End Region

    ''' <summary>
    ''' Each JianKongN member has ordinal N − 1, so it is register Addr_JianKong + N − 1; JianKong21
    ''' is register 20. 总数 is 47, which equals Addr_Monitor, so the status words end exactly where
    ''' the Monitor block starts. One more word here would collide with register 47. The enums with
    ''' matching names below (JianKong1 to JianKong47) each list 16 entries.
    ''' </summary>
    Public Enum JianKong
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
        JianKong17
        JianKong18
        JianKong19
        JianKong20
        JianKong21
        JianKong22
        JianKong23
        JianKong24
        JianKong25
        JianKong26
        JianKong27
        JianKong28
        JianKong29
        JianKong30
        JianKong31
        JianKong32
        JianKong33
        JianKong34
        JianKong35
        JianKong36
        JianKong37
        JianKong38
        JianKong39
        JianKong40
        JianKong41
        JianKong42
        JianKong43
        JianKong44
        JianKong45
        JianKong46
        JianKong47
        总数
    End Enum

#Region "控制功能选择1"
    ''' <summary>
    ''' Each of these bit-map enums has exactly 16 members before 总数, one per bit of a 16-bit status
    ''' word, so 总数 is 16 in every one. 保留 entries hold their slot. Deleting one moves every later
    ''' flag to the wrong bit.
    ''' </summary>
    Public Enum JianKong1
        公共报警
        公共停机报警
        公共警告报警
        公共跳闸停机报警
        公共跳闸不停机
        公共跳闸停机报警和公共停机报警
        保留1
        发电带载
        系统在手动试机模式
        系统在自动模式
        系统在手动模式
        系统在停机模式
        保留3
        保留4
        保留5
        保留6
        总数
    End Enum
#End Region

#Region "控制功能选择2"
    Public Enum JianKong2
        紧急停机报警
        超速报警停机
        欠速停机
        速度信号丢失报警
        发电过频报警停机
        发电欠频停机
        发电过压停机
        发电欠压停机
        起动失败报警
        发电过流停机
        维护时间到报警停机
        ECU停机报警
        逆功率报警停机
        过功率报警停机
        温度高输入报警停机
        油压低输入报警停机
        总数
    End Enum
#End Region

#Region "控制功能选择3"
    Public Enum JianKong3
        ''' <summary>
        ''' Sensor bits come in groups of four (开路, 高, 低, then a spare slot). Sensor 1 occupies 8 to
        ''' 11 and sensor 2 occupies 12 to 15. In JianKong22 the spare slot 11 holds 液位低警告 instead
        ''' of 保留.
        ''' </summary>
        ECU通信失败报警停机
        液位低输入报警停机
        同步失败报警停机
        保留4
        输入口停机报警
        保留5
        保留7
        保留8
        传感器1开路报警停机
        传感器1高报警停机
        传感器1低报警停机
        保留9
        传感器2开路报警停机
        传感器2高报警停机
        传感器2低报警停机
        保留10
        总数
    End Enum
#End Region

#Region "控制功能选择4"
    ''' <summary>
    ''' Sensors 3 to 6 continue in groups of four, with sensor N starting at 4 × (N − 3): sensor 5
    ''' 开路 is bit 8. JianKong23 uses the same layout.
    ''' </summary>
    Public Enum JianKong4
        传感器3开路报警停机
        传感器3高报警停机
        传感器3低报警停机
        保留1
        传感器4开路报警停机
        传感器4高报警停机
        传感器4低报警停机
        保留2
        传感器5开路报警停机
        传感器5高报警停机
        传感器5低报警停机
        保留3
        传感器6开路报警停机
        传感器6高报警停机
        传感器6低报警停机
        保留4
        总数
    End Enum
#End Region

#Region "控制功能选择5"
    Public Enum JianKong5
        扩展输入模块1传感器1开路报警停机
        扩展输入模块1传感器1高报警停机
        扩展输入模块1传感器1低报警停机
        保留1
        扩展输入模块1传感器2开路报警停机
        扩展输入模块1传感器2高报警停机
        扩展输入模块1传感器2低报警停机
        保留2
        扩展输入模块1传感器3开路报警停机
        扩展输入模块1传感器3高报警停机
        扩展输入模块1传感器3低报警停机
        保留3
        扩展输入模块1传感器4开路报警停机
        扩展输入模块1传感器4高报警停机
        扩展输入模块1传感器4低报警停机
        保留4
        总数

    End Enum
#End Region

#Region "控制功能选择6"
    Public Enum JianKong6
        扩展输入模块2传感器1开路报警停机
        扩展输入模块2传感器1高报警停机
        扩展输入模块2传感器1低报警停机
        保留1
        扩展输入模块2传感器2开路报警停机
        扩展输入模块2传感器2高报警停机
        扩展输入模块2传感器2低报警停机
        保留2
        扩展输入模块2传感器3开路报警停机
        扩展输入模块2传感器3高报警停机
        扩展输入模块2传感器3低报警停机
        保留3
        扩展输入模块2传感器4开路报警停机
        扩展输入模块2传感器4高报警停机
        扩展输入模块2传感器4低报警停机
        保留4
        总数
    End Enum
#End Region

#Region "控制功能选择7"
    Public Enum JianKong7
        扩展输入模块3传感器1开路报警停机
        扩展输入模块3传感器1高报警停机
        扩展输入模块3传感器1低报警停机
        保留1
        扩展输入模块3传感器2开路报警停机
        扩展输入模块3传感器2高报警停机
        扩展输入模块3传感器2低报警停机
        保留2
        扩展输入模块3传感器3开路报警停机
        扩展输入模块3传感器3高报警停机
        扩展输入模块3传感器3低报警停机
        保留3
        扩展输入模块3传感器4开路报警停机
        扩展输入模块3传感器4高报警停机
        扩展输入模块3传感器4低报警停机
        保留4
        总数
    End Enum
#End Region

#Region "控制功能选择8"
    Public Enum JianKong8
        扩展输入模块4传感器1开路报警停机
        扩展输入模块4传感器1高报警停机
        扩展输入模块4传感器1低报警停机
        保留1
        扩展输入模块4传感器2开路报警停机
        扩展输入模块4传感器2高报警停机
        扩展输入模块4传感器2低报警停机
        保留2
        扩展输入模块4传感器3开路报警停机
        扩展输入模块4传感器3高报警停机
        扩展输入模块4传感器3低报警停机
        保留3
        扩展输入模块4传感器4开路报警停机
        扩展输入模块4传感器4高报警停机
        扩展输入模块4传感器4低报警停机
        保留4
        总数
    End Enum
#End Region

#Region "控制功能选择9"
    Public Enum JianKong9
        输入口1停机
        输入口2停机
        输入口3停机
        输入口4停机
        输入口5停机
        输入口6停机
        输入口7停机
        输入口8停机
        输入口9停机
        输入口10停机
        输入口11停机
        输入口12停机
        保留1
        保留2
        保留3
        保留4
        总数
    End Enum
#End Region

#Region "控制功能选择10"
    Public Enum JianKong10
        扩展输入模块1输入口1报警停机
        扩展输入模块1输入口2报警停机
        扩展输入模块1输入口3报警停机
        扩展输入模块1输入口4报警停机
        扩展输入模块2输入口1报警停机
        扩展输入模块2输入口2报警停机
        扩展输入模块2输入口3报警停机
        扩展输入模块2输入口4报警停机
        扩展输入模块3输入口1报警停机
        扩展输入模块3输入口2报警停机
        扩展输入模块3输入口3报警停机
        扩展输入模块3输入口4报警停机
        扩展输入模块4输入口1报警停机
        扩展输入模块4输入口2报警停机
        扩展输入模块4输入口3报警停机
        扩展输入模块4输入口4报警停机
        总数
    End Enum
#End Region

#Region "控制功能选择11"
    Public Enum Jiankong11
        ''' <summary>
        ''' Slot 0 is GSM, extension input modules 1 to 4 are at 1 to 4, output modules 1 to 10 at 5
        ''' to 14, and display module 1 at 15. Display modules 2 to 4 continue at 0 to 2 of the next
        ''' word. JianKong15/Jiankong16, Jiankong19/JianKong20 and JianKong28/JianKong29 use the
        ''' same split.
        ''' </summary>
        GSM通信失败报警停机
        扩展输入模块1通信失败报警停机
        扩展输入模块2通信失败报警停机
        扩展输入模块3通信失败报警停机
        扩展输入模块4通信失败报警停机
        扩展输出模块1通信失败报警停机
        扩展输出模块2通信失败报警停机
        扩展输出模块3通信失败报警停机
        扩展输出模块4通信失败报警停机
        扩展输出模块5通信失败报警停机
        扩展输出模块6通信失败报警停机
        扩展输出模块7通信失败报警停机
        扩展输出模块8通信失败报警停机
        扩展输出模块9通信失败报警停机
        扩展输出模块10通信失败报警停机
        扩展显示模块1通信失败报警停机
        总数
    End Enum
#End Region

#Region "控制功能选择11"
    Public Enum Jiankong12
        扩展显示模块2通信失败报警停机
        扩展显示模块3通信失败报警停机
        扩展显示模块4通信失败报警停机
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        总数
    End Enum
#End Region

#Region "控制功能选择12"
    Public Enum Jiankong13
        过流跳闸停机
        维护时间到跳闸停机
        逆功率跳闸停机
        过功率跳闸停机
        输入口1跳闸停机
        输入口2跳闸停机
        输入口3跳闸停机
        输入口4跳闸停机
        输入口5跳闸停机
        输入口6跳闸停机
        输入口7跳闸停机
        输入口8跳闸停机
        输入口9跳闸停机
        输入口10跳闸停机
        输入口11跳闸停机
        输入口12跳闸停机
        总数
    End Enum
#End Region

    Public Enum JianKong14
        扩展输入模块1输入口1跳闸停机
        扩展输入模块1输入口2跳闸停机
        扩展输入模块1输入口3跳闸停机
        扩展输入模块1输入口4跳闸停机
        扩展输入模块2输入口1跳闸停机
        扩展输入模块2输入口2跳闸停机
        扩展输入模块2输入口3跳闸停机
        扩展输入模块2输入口4跳闸停机
        扩展输入模块3输入口1跳闸停机
        扩展输入模块3输入口2跳闸停机
        扩展输入模块3输入口3跳闸停机
        扩展输入模块3输入口4跳闸停机
        扩展输入模块4输入口1跳闸停机
        扩展输入模块4输入口2跳闸停机
        扩展输入模块4输入口3跳闸停机
        扩展输入模块4输入口4跳闸停机
        总数
    End Enum

    Public Enum JianKong15
        GSM通信失败跳闸停机
        扩展输入模块1通信失败跳闸停机
        扩展输入模块2通信失败跳闸停机
        扩展输入模块3通信失败跳闸停机
        扩展输入模块4通信失败跳闸停机
        扩展输出模块1通信失败跳闸停机
        扩展输出模块2通信失败跳闸停机
        扩展输出模块3通信失败跳闸停机
        扩展输出模块4通信失败跳闸停机
        扩展输出模块5通信失败跳闸停机
        扩展输出模块6通信失败跳闸停机
        扩展输出模块7通信失败跳闸停机
        扩展输出模块8通信失败跳闸停机
        扩展输出模块9通信失败跳闸停机
        扩展输出模块10通信失败跳闸停机
        扩展显示模块1通信失败跳闸停机
        总数
    End Enum

#Region "控制功能选择13"
    Public Enum Jiankong16
        扩展显示模块2通信失败跳闸停机
        扩展显示模块3通信失败跳闸停机
        扩展显示模块4通信失败跳闸停机
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        总数
    End Enum
#End Region

    Public Enum JianKong17
        过流跳闸不停机
        维护时间到跳闸不停机
        逆功率跳闸不停机
        过功率跳闸不停机
        输入口1跳闸不停机
        输入口2跳闸不停机
        输入口3跳闸不停机
        输入口4跳闸不停机
        输入口5跳闸不停机
        输入口6跳闸不停机
        输入口7跳闸不停机
        输入口8跳闸不停机
        输入口9跳闸不停机
        输入口10跳闸不停机
        输入口11跳闸不停机
        输入口12跳闸不停机
        总数
    End Enum

    Public Enum JianKong18
        扩展输入模块1输入口1跳闸不停机
        扩展输入模块1输入口2跳闸不停机
        扩展输入模块1输入口3跳闸不停机
        扩展输入模块1输入口4跳闸不停机
        扩展输入模块2输入口1跳闸不停机
        扩展输入模块2输入口2跳闸不停机
        扩展输入模块2输入口3跳闸不停机
        扩展输入模块2输入口4跳闸不停机
        扩展输入模块3输入口1跳闸不停机
        扩展输入模块3输入口2跳闸不停机
        扩展输入模块3输入口3跳闸不停机
        扩展输入模块3输入口4跳闸不停机
        扩展输入模块4输入口1跳闸不停机
        扩展输入模块4输入口2跳闸不停机
        扩展输入模块4输入口3跳闸不停机
        扩展输入模块4输入口4跳闸不停机
        总数
    End Enum

#Region "控制功能选择14"
    ''' <summary>
    ''' With 保留 in slot 0, each extension-module entry keeps the same ordinal as in Jiankong11,
    ''' JianKong15 and JianKong28, where slot 0 is GSM通信失败. Extension input module 1 is ordinal 1 in
    ''' all four.
    ''' </summary>
    Public Enum Jiankong19
        保留
        扩展输入模块1通信失败跳闸不停机
        扩展输入模块2通信失败跳闸不停机
        扩展输入模块3通信失败跳闸不停机
        扩展输入模块4通信失败跳闸不停机
        扩展输出模块1通信失败跳闸不停机
        扩展输出模块2通信失败跳闸不停机
        扩展输出模块3通信失败跳闸不停机
        扩展输出模块4通信失败跳闸不停机
        扩展输出模块5通信失败跳闸不停机
        扩展输出模块6通信失败跳闸不停机
        扩展输出模块7通信失败跳闸不停机
        扩展输出模块8通信失败跳闸不停机
        扩展输出模块9通信失败跳闸不停机
        扩展输出模块10通信失败跳闸不停机
        扩展显示模块1通信失败跳闸不停机
        总数
    End Enum
#End Region

    Public Enum JianKong20
        扩展显示模块2通信失败跳闸不停机
        扩展显示模块3通信失败跳闸不停机
        扩展显示模块4通信失败跳闸不停机
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        总数
    End Enum

    Public Enum JianKong21
        发电超速警告
        发电欠速警告
        速度信号丢失警告
        发电过频警告
        发电欠频警告
        发电过压警告
        发电欠压警告
        发电过流
        停机失败警告
        充电失败警告
        电池过压警告
        电池欠压警告
        维护时间到警告
        逆功率警告
        过功率警告
        ECU警告
        总数
    End Enum

    Public Enum JianKong22
        发电缺相警告
        发电逆相序警告
        温度高报警
        油压低报警
        同步失败警告
        保留4
        保留5
        开关转换失败警告
        传感器1开路警告
        传感器1高警告
        传感器1低警告
        液位低警告
        传感器2开路警告
        传感器2高警告
        传感器2低警告
        保留8
        总数
    End Enum

    Public Enum JianKong23
        传感器3开路警告
        传感器3高警告
        传感器3低警告
        保留1
        传感器4开路警告
        传感器4高警告
        传感器4低警告
        保留2
        传感器5开路警告
        传感器5高警告
        传感器5低警告
        保留3
        传感器6开路警告
        传感器6高警告
        传感器6低警告
        保留4
        总数
    End Enum

    Public Enum JianKong24
        扩展输入模块1传感器1开路警告
        扩展输入模块1传感器1高警告
        扩展输入模块1传感器1低警告
        保留1
        扩展输入模块1传感器2开路警告
        扩展输入模块1传感器2高警告
        扩展输入模块1传感器2低警告
        保留2
        扩展输入模块1传感器3开路警告
        扩展输入模块1传感器3高警告
        扩展输入模块1传感器3低警告
        保留3
        扩展输入模块1传感器4开路警告
        扩展输入模块1传感器4高警告
        扩展输入模块1传感器4低警告
        保留4
        总数
    End Enum

    Public Enum JianKong25
        扩展输入模块2传感器1开路警告
        扩展输入模块2传感器1高警告
        扩展输入模块2传感器1低警告
        保留1
        扩展输入模块2传感器2开路警告
        扩展输入模块2传感器2高警告
        扩展输入模块2传感器2低警告
        保留2
        扩展输入模块2传感器3开路警告
        扩展输入模块2传感器3高警告
        扩展输入模块2传感器3低警告
        保留3
        扩展输入模块2传感器4开路警告
        扩展输入模块2传感器4高警告
        扩展输入模块2传感器4低警告
        保留4
        总数
    End Enum

    Public Enum JianKong26
        扩展输入模块3传感器1开路警告
        扩展输入模块3传感器1高警告
        扩展输入模块3传感器1低警告
        保留1
        扩展输入模块3传感器2开路警告
        扩展输入模块3传感器2高警告
        扩展输入模块3传感器2低警告
        保留2
        扩展输入模块3传感器3开路警告
        扩展输入模块3传感器3高警告
        扩展输入模块3传感器3低警告
        保留3
        扩展输入模块3传感器4开路警告
        扩展输入模块3传感器4高警告
        扩展输入模块3传感器4低警告
        保留4
        总数
    End Enum

    Public Enum JianKong27
        扩展输入模块4传感器1开路警告
        扩展输入模块4传感器1高警告
        扩展输入模块4传感器1低警告
        保留1
        扩展输入模块4传感器2开路警告
        扩展输入模块4传感器2高警告
        扩展输入模块4传感器2低警告
        保留2
        扩展输入模块4传感器3开路警告
        扩展输入模块4传感器3高警告
        扩展输入模块4传感器3低警告
        保留3
        扩展输入模块4传感器4开路警告
        扩展输入模块4传感器4高警告
        扩展输入模块4传感器4低警告
        保留4
        总数
    End Enum

    Public Enum JianKong28
        GSM通信失败警告
        扩展输入模块1通信失败警告
        扩展输入模块2通信失败警告
        扩展输入模块3通信失败警告
        扩展输入模块4通信失败警告
        扩展输出模块1通信失败警告
        扩展输出模块2通信失败警告
        扩展输出模块3通信失败警告
        扩展输出模块4通信失败警告
        扩展输出模块5通信失败警告
        扩展输出模块6通信失败警告
        扩展输出模块7通信失败警告
        扩展输出模块8通信失败警告
        扩展输出模块9通信失败警告
        扩展输出模块10通信失败警告
        扩展显示模块1通信失败警告
        总数
    End Enum

    Public Enum JianKong29
        扩展显示模块2通信失败警告
        扩展显示模块3通信失败警告
        扩展显示模块4通信失败警告
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        总数
    End Enum

    Public Enum JianKong30
        输入口1警告
        输入口2警告
        输入口3警告
        输入口4警告
        输入口5警告
        输入口6警告
        输入口7警告
        输入口8警告
        输入口9警告
        输入口10警告
        输入口11警告
        输入口12警告
        保留1
        保留2
        保留3
        保留4
        总数
    End Enum

    Public Enum JianKong31
        扩展输入模块1输入口1警告
        扩展输入模块1输入口2警告
        扩展输入模块1输入口3警告
        扩展输入模块1输入口4警告
        扩展输入模块2输入口1警告
        扩展输入模块2输入口2警告
        扩展输入模块2输入口3警告
        扩展输入模块2输入口4警告
        扩展输入模块3输入口1警告
        扩展输入模块3输入口2警告
        扩展输入模块3输入口3警告
        扩展输入模块3输入口4警告
        扩展输入模块4输入口1警告
        扩展输入模块4输入口2警告
        扩展输入模块4输入口3警告
        扩展输入模块4输入口4警告
        总数
    End Enum

    Public Enum JianKong32
        禁止报警停机指示
        维护时间到指示
        在不开机时间内指示
        发电机正常运行指示
        发电机停机指示
        保留5
        发电带载指示
        系统在自动模式指示
        系统不在自动模式指示
        发电正常
        发电合闸
        发电过压
        发电欠压
        发电过频
        发电欠频
        发电过流
        总数
    End Enum

    Public Enum JianKong33
        扩展输出模块9通信失败指示
        扩展输出模块10通信失败指示
        扩展显示模块1通信失败指示
        扩展显示模块2通信失败指示
        扩展显示模块3通信失败指示
        扩展显示模块4通信失败
        自动模式输入
        自动模式失效
        保留3
        保留4
        选择性配置1
        选择性配置2
        选择性配置3
        过流指示
        逆功率指示
        过功率指示
        总数
    End Enum

    Public Enum JianKong34
        输入口1指示
        输入口2指示
        输入口3指示
        输入口4指示
        输入口5指示
        输入口6指示
        输入口7指示
        输入口8指示
        输入口9指示
        输入口10指示
        输入口11指示
        输入口12指示
        保留0
        保留1
        保留2
        保留3
        总数
    End Enum

    Public Enum JianKong35
        市电正常指示
        市电异常指示
        发电机正常运行指示
        发电机停机指示
        市电带载指示
        发电带载指示
        系统在自动模式指示
        系统不在自动模式指示
        扩展输入模块3输入口1指示
        扩展输入模块3输入口2指示
        扩展输入模块3输入口3指示
        扩展输入模块3输入口4指示
        扩展输入模块4输入口1指示
        扩展输入模块4输入口2指示
        扩展输入模块4输入口3指示
        扩展输入模块4输入口4指示
        总数
    End Enum

    Public Enum JianKong36
        紧急输入口状态
        输入口1状态
        输入口2状态
        输入口3状态
        输入口4状态
        输入口5状态
        输入口6状态
        输入口7状态
        输入口8状态
        输入口9状态
        输入口10状态
        输入口11状态
        输入口12状态
        保留1
        保留2
        保留3
        总数
    End Enum

    Public Enum JianKong37
        扩展输入模块1输入口1状态
        扩展输入模块1输入口2状态
        扩展输入模块1输入口3状态
        扩展输入模块1输入口4状态
        扩展输入模块2输入口1状态
        扩展输入模块2输入口2状态
        扩展输入模块2输入口3状态
        扩展输入模块2输入口4状态
        扩展输入模块3输入口1状态
        扩展输入模块3输入口2状态
        扩展输入模块3输入口3状态
        扩展输入模块3输入口4状态
        扩展输入模块4输入口1状态
        扩展输入模块4输入口2状态
        扩展输入模块4输入口3状态
        扩展输入模块4输入口4状态
        总数
    End Enum

    Public Enum JianKong38
        燃油继电器输出状态
        起动继电器输出状态
        可编程输出口1状态
        可编程输出口2状态
        可编程输出口3状态
        可编程输出口4状态
        可编程输出口5状态
        可编程输出口6状态
        可编程输出口7状态
        可编程输出口8状态
        可编程输出口9状态
        可编程输出口10状态
        保留1
        保留2
        保留3
        保留4
        总数
    End Enum

    Public Enum JianKong39
        扩展输出模块1输出口1状态
        扩展输出模块1输出口2状态
        扩展输出模块1输出口3状态
        扩展输出模块1输出口4状态
        扩展输出模块1输出口5状态
        扩展输出模块1输出口6状态
        扩展输出模块1输出口7状态
        扩展输出模块1输出口8状态
        扩展输出模块2输出口1状态
        扩展输出模块2输出口2状态
        扩展输出模块2输出口3状态
        扩展输出模块2输出口4状态
        扩展输出模块2输出口5状态
        扩展输出模块2输出口6状态
        扩展输出模块2输出口7状态
        扩展输出模块2输出口8状态
        总数
    End Enum

    Public Enum JianKong40
        扩展输出模块3输出口1状态
        扩展输出模块3输出口2状态
        扩展输出模块3输出口3状态
        扩展输出模块3输出口4状态
        扩展输出模块3输出口5状态
        扩展输出模块3输出口6状态
        扩展输出模块3输出口7状态
        扩展输出模块3输出口8状态
        扩展输出模块4输出口1状态
        扩展输出模块4输出口2状态
        扩展输出模块4输出口3状态
        扩展输出模块4输出口4状态
        扩展输出模块4输出口5状态
        扩展输出模块4输出口6状态
        扩展输出模块4输出口7状态
        扩展输出模块4输出口8状态
        总数
    End Enum

    Public Enum JianKong41
        扩展输出模块5输出口1状态
        扩展输出模块5输出口2状态
        扩展输出模块5输出口3状态
        扩展输出模块5输出口4状态
        扩展输出模块5输出口5状态
        扩展输出模块5输出口6状态
        扩展输出模块5输出口7状态
        扩展输出模块5输出口8状态
        扩展输出模块6输出口1状态
        扩展输出模块6输出口2状态
        扩展输出模块6输出口3状态
        扩展输出模块6输出口4状态
        扩展输出模块6输出口5状态
        扩展输出模块6输出口6状态
        扩展输出模块6输出口7状态
        扩展输出模块6输出口8状态
        总数
    End Enum

    Public Enum JianKong42
        扩展输出模块7输出口1状态
        扩展输出模块7输出口2状态
        扩展输出模块7输出口3状态
        扩展输出模块7输出口4状态
        扩展输出模块7输出口5状态
        扩展输出模块7输出口6状态
        扩展输出模块7输出口7状态
        扩展输出模块7输出口8状态
        扩展输出模块8输出口1状态
        扩展输出模块8输出口2状态
        扩展输出模块8输出口3状态
        扩展输出模块8输出口4状态
        扩展输出模块8输出口5状态
        扩展输出模块8输出口6状态
        扩展输出模块8输出口7状态
        扩展输出模块8输出口8状态
        总数
    End Enum

    Public Enum JianKong43
        扩展输出模块9输出口1状态
        扩展输出模块9输出口2状态
        扩展输出模块9输出口3状态
        扩展输出模块9输出口4状态
        扩展输出模块9输出口5状态
        扩展输出模块9输出口6状态
        扩展输出模块9输出口7状态
        扩展输出模块9输出口8状态
        扩展输出模块10输出口1状态
        扩展输出模块10输出口2状态
        扩展输出模块10输出口3状态
        扩展输出模块10输出口4状态
        扩展输出模块10输出口5状态
        扩展输出模块10输出口6状态
        扩展输出模块10输出口7状态
        扩展输出模块10输出口8状态
        总数
    End Enum

    Public Enum JianKong44
        市电正常
        市电合闸
        发电正常
        发电合闸
        可编程LED1状态
        可编程LED2状态
        可编程LED3状态
        可编程LED4状态
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        总数
    End Enum

    Public Enum JianKong45
        市电异常
        市电过压
        市电欠压
        市电过频
        市电欠频
        市电缺相
        市电逆相序
        市电无
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        总数
    End Enum

    Public Enum JianKong46
        输入口1有效
        输入口2有效
        输入口3有效
        输入口4有效
        输入口5有效
        输入口6有效
        输入口7有效
        输入口8有效
        输入口9有效
        输入口10有效
        输入口11有效
        输入口12有效
        保留1
        保留2
        保留3
        保留4
        总数
    End Enum

    Public Enum JianKong47
        扩展输入模块1输入口1有效
        扩展输入模块1输入口2有效
        扩展输入模块1输入口3有效
        扩展输入模块1输入口4有效
        扩展输入模块2输入口1有效
        扩展输入模块2输入口2有效
        扩展输入模块2输入口3有效
        扩展输入模块2输入口4有效
        扩展输入模块3输入口1有效
        扩展输入模块3输入口2有效
        扩展输入模块3输入口3有效
        扩展输入模块3输入口4有效
        扩展输入模块4输入口1有效
        扩展输入模块4输入口2有效
        扩展输入模块4输入口3有效
        扩展输入模块4输入口4有效
        总数
    End Enum

    ''' <summary>
    ''' Monitor ordinals are offsets from Addr_Monitor, so a member's register is 47 + ordinal. The
    ''' number in each 保留 name is that register: 保留61 is ordinal 14, and 47 + 14 = 61. Inserting or
    ''' removing a member moves every later register. Near the end, 温度电阻 = 127 restarts the count.
    ''' 保留162 is ordinal 115, ordinals 116 to 126 (registers 163 to 173) have no name, 温度电阻 reads
    ''' register 174 and 液位 reads register 179. 总数 is therefore 133, one past the last ordinal, not
    ''' the number of named members.
    ''' </summary>
    Public Enum Monitor
        保留47
        保留48
        保留49
        保留50
        保留51
        保留52
        保留53
        保留54
        保留55
        保留56
        保留57
        保留58
        保留59
        发电UAB
        保留61
        保留62
        发电UA
        保留64
        保留65
        发电UA相位
        保留67
        保留68
        发电频率
        ''' <summary>
        ''' A相电流 is one member, register 70, while the power values nearby are 低/高 pairs.
        ''' </summary>
        A相电流
        保留71
        保留72
        保留73
        ''' <summary>
        ''' Each split value lists 低 before 高, so the low word is at the lower register: A相有功功率低 is
        ''' register 74 and 高 is 75. If the two are joined as 16-bit halves, high 1 and low 4464
        ''' give 1 × 65536 + 4464 = 70000. The running-hours pair further down is listed H before L,
        ''' the opposite order, so it cannot be joined the same way unchanged.
        ''' </summary>
        A相有功功率低
        A相有功功率高
        保留76
        保留77
        保留78
        保留79
        总有功功率低
        总有功功率高
        A相无功功率低
        A相无功功率高
        保留84
        保留85
        保留86
        保留87
        总无功功率低
        总无功功率高
        A相视在功率低
        A相视在功率高
        保留92
        保留93
        保留94
        保留95
        总视在功率低
        总视在功率高
        A相功率因数
        保留99
        保留100
        平均功率因数
        负载百分比
        发动机转速
        电池电压
        传感器1电阻值
        传感器1数值
        传感器2电阻值
        传感器2数值
        传感器3电阻值
        传感器3数值
        保留111
        保留112
        保留113
        冷却液位
        机油温度
        冷却液压力
        燃油压力
        燃油温度
        进气口温度
        排气口温度
        涡轮压力
        燃油消耗
        累计燃油消耗低位
        累计燃油消耗高位
        发电机状态
        发电延时值
        远程开机状态
        远程开机延时值
        ''' <summary>
        ''' ATS状态 is register 129 and ATS转换延时值 is 130.
        ''' </summary>
        ATS状态
        ATS转换延时值
        保留131
        保留132
        保留133
        累计运行小时H
        累计运行小时L
        累计运行分钟
        累计运行秒种
        累计开机次数
        累计电能Kwh低
        累计电能Kwh高
        累计电能Kvarh低位
        累计电能Kvarh高位
        累计电能KVAh低位
        累计电能KVAh高位
        累计电能NKwh低位
        累计电能NKwh高位
        维护剩余时间小时
        维护剩余时间分钟
        维护剩余时间秒钟
        保留150
        保留151
        保留152
        控制器软件版本
        控制器硬件版本
        发布年
        发布月
        发布日
        保留158
        保留159
        保留160
        保留161
        保留162
        温度电阻 = 127
        温度
        油压电阻
        油压
        液位电阻
        液位
        总数
    End Enum

#Region "各种IO配置"

    ''' <summary>
    ''' Adjust ordinals are offsets from this base. 总数 is 9, so the group covers 9000 to 9008.
    ''' </summary>
    Public Addr_Adjust_9000 As UShort = 9000

        ''' <summary>
        ''' The 3P4L and 3P3L power-factor coefficients are separate members at offsets 4 and 5. The
        ''' three sensor coefficients follow at 6 to 8.
        ''' </summary>
        Public Enum Adjust
            UAB2系数
            UA2系数
            IA系数
            电池电压系数
            发电A相功率因数系数3P4L
            发电A相功率因数系数3P3L
            传感器1出厂系数电阻型
            传感器2出厂系数电阻型
            传感器3出厂系数电阻型
            总数
        End Enum

    ''' <summary>
    ''' The order is year, month, day, weekday, hour, minute, second, with weekday between the date
    ''' and the time. 总数 is 7.
    ''' </summary>
    Public Enum AdjustDateTime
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
    ''' This is declared Integer, unlike the UShort register bases. The seven fields occupy 225 to
    ''' 231, past the Monitor block, which ends at register 179.
    ''' </summary>
    Public AddrAdjustDateTime As Integer = 225
  
    ''' <summary>
    ''' BigConfig lists the groups in address order. Its ordinal (0 to 16) is a group index, not an
    ''' address: BigConfig.Config_1300 is 3. A member is written as BigConfig.Config_1000, so the
    ''' bare name Config_1000 still means the enum type. Config_1106 and Config_GSM_1700 are not
    ''' listed. 总数 is 17.
    ''' </summary>
    Public Enum BigConfig
        Config_1000 ''市电过压延时阈值	市电欠压延时阈值	发电过压延时阈值	发电欠压阈值 '发电超频阈值	发电欠频阈值	发电过压恢复阈值	发电欠压恢复阈值
        Config_1100 ''发电欠频恢复阈值	1100-1300	1400	1600 起动成功转速  
        Config_1200
        Config_1300
        Config_1400
        Config_1500
        Config_1600
        Config_1900
        Config_2000 ''传感器1 - 4 启用时阈值行
        Config_2500 ''传感器阈值
        Config_3000 '' 概率满载倍率
        Config_4000
        Config_4100
        Config_4200
        Config_4500
        Config_4600
        Config_4700
        总数
    End Enum

#End Region

End Module
