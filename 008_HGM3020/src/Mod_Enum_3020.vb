''' <summary>
''' Gathers the base addresses and entry indexes for a controller's data blocks: status words,
''' measurements, calibration coefficients, clock fields, control commands and configuration blocks.
''' Each Addr_ field holds a base address, and where its name carries a number the hex value equals
''' that number in decimal, for example &amp;H3E8 is 1000. Each enum numbers its block's entries
''' from 0 in declaration order, so inserting, removing or reordering a member shifts every later
''' value. Every enum except Fun_05 ends with 总数, which equals its entry count. The module holds
''' only Public variables and enums, with no methods, and the address fields are assignable
''' variables, not Const.
''' </summary>
Module Mod_Enum_3020

    '1)遥信量
    Public Addr_JianKong As UShort = &H0
    '2)遥测量
    Public Addr_Monitor As UShort = &H18
    '5)遥调量
    Public Addr_Adjust_9000 As UShort = &H2328
    ''' <summary>
    ''' &amp;H5F is 95; AdjustDateTime indexes its entries. This field is declared Integer while the
    ''' other addresses are UShort, so arithmetic that mixes it with a UShort produces an Integer.
    ''' </summary>
    Public AddrAdjustDateTime As Integer = &H5F


    '6)参数设置
    Public Addr_Config_1000 As UShort = &H3E8
    '时间延时量
    Public Addr_Config_1100 As UShort = &H44C
    '8)参数设置
    Public Addr_Config_1200 As UShort = &H4B0
    '7)参数设置
    Public Addr_Config_1300 As UShort = &H514
    'b)参数设置
    Public Addr_Config_1400 As UShort = &H578
    'a)参数设置
    Public Addr_Config_1500 As UShort = &H5DC
    '9)参数设置
    Public Addr_Config_1600 As UShort = &H640
    'd)参数设置
    Public Addr_Config_1700 As UShort = &H6A4
    'e)参数设置
    Public Addr_Config_2000 As UShort = &H7D0
    ''' <summary>
    ''' &amp;H8FC is 2300; Config_2300 indexes the twelve entries from this base.
    ''' </summary>
    Public Addr_Config_2300 As UShort = &H8FC

    'f)参数设置
    Public Addr_Config_2400 As UShort = &H960




    ''' <summary>
    ''' Numbers the status words: JianKong1 to JianKong20 take 0 to 19. These members share names
    ''' with the enum types below but are separate, so they must be qualified, as in
    ''' JianKong.JianKong1.
    ''' </summary>
    Public Enum JianKong
        JianKong1 = 0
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
        ''' <summary>
        ''' The explicit 21 leaves value 20 without a member and makes 总数 22. Dropping the
        ''' initializer would give this member 20 and 总数 21.
        ''' </summary>
        JianKong21 = 21
        总数
    End Enum

#Region "遥信"

    ''' <summary>
    ''' Positions 0 to 15 are named, so 总数 is 16. The #Region around 总数 only folds it in the editor
    ''' and does not change its value.
    ''' </summary>
    Public Enum JianKong1
        公共报警 = 0
        公共警告报警
        公共停机报警
        远程模式
        怠速模式
        仪表模式
        战斗模式
        保留7
        系统在测试模式
        系统在自动模式
        系统在手动模式
        系统在停机模式
        市电带负载
        发电带负载
        保留14
        保留15


#Region ""
        总数
#End Region

    End Enum

    ''' <summary>
    ''' Shutdown alarms fill 0 to 15. For example, 起动失败报警停机 is 9 and 低冷却液位报警停机 is 15.
    ''' </summary>
    Public Enum JianKong2
        紧急停机 = 0
        超速报警停机
        欠速报警停机
        速度信号丢失停机
        发电过频报警停机
        发电欠频报警停机
        发电过压报警停机
        发电欠压报警停机
        发电过流报警停机
        起动失败报警停机
        高温报警停机
        低油压报警停机
        无发电报警停机
        输入口报警停机
        低燃油报警停机
        低冷却液位报警停机

#Region ""
        总数
#End Region

    End Enum

    ''' <summary>
    ''' Named entries run from 0 to 9 (电流不平衡停机报警). 保留10 to 保留15 fill the rest, so here each reserved
    ''' name's number equals its value.
    ''' </summary>
    Public Enum JianKong3

        温度传感器开路停机 = 0
        油压传感器开路停机
        燃油位传感器开路停机
        可编程传感器开路停机
        可编程传感器报警停机
        维护时间到报警停机
        过功率报警停机
        ECU停机报警
        ECU通信失败停机报警
        电流不平衡停机报警
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15

        总数
    End Enum

    ''' <summary>
    ''' Only reserved names fill 0 to 15, keeping the same sixteen-position layout and 总数 of 16 as
    ''' the named status enums. JianKong5 through JianKong8 follow the same pattern.
    ''' </summary>
    Public Enum JianKong4

        保留0 = 0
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
        保留14
        保留15


#Region ""
        总数
#End Region

    End Enum

    Public Enum JianKong5

        保留0 = 0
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
        保留14
        保留15

        总数
    End Enum

    Public Enum JianKong6

        保留0 = 0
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
        保留14
        保留15

#Region ""
        总数
#End Region

    End Enum

    Public Enum JianKong7

        保留0 = 0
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
        保留14
        保留15

#Region ""
        总数
#End Region

    End Enum

    Public Enum JianKong8

        保留0 = 0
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
        保留14
        保留15

#Region ""
        总数
#End Region

    End Enum

    ''' <summary>
    ''' Warnings fill all sixteen positions. 电池欠压警告 is 6 and 可编程传感器警告 is 15.
    ''' </summary>
    Public Enum JianKong9

        高温警告 = 0
        低油压警告
        发电过流警告
        停机失败警告
        燃油位低警告
        充电失败警告
        电池欠压警告
        电池过压警告
        输入口警告
        速度信号丢失警告
        低冷却液位警告
        温度传感器开路警告
        油压传感器开路警告
        燃油位传感器开路警告
        可编程传感器开路警告
        可编程传感器警告

#Region ""
        总数
#End Region

    End Enum

    ''' <summary>
    ''' 保留1 to 保留3 sit at 0 to 2, so each number is one more than its value. 维护时间到警告 is 3 and
    ''' ECU警告报警 is 10.
    ''' </summary>
    Public Enum JianKong10

        保留1 = 0
        保留2
        保留3
        维护时间到警告
        发电过压警告
        发电欠压警告
        发电过频警告
        发电欠频警告
        充电器充电失败警告
        过功率警告
        ECU警告报警
        燃油泄漏警告
        保留12
        保留13
        保留14
        保留15
#Region ""
        总数
#End Region

    End Enum

    ''' <summary>
    ''' Only reserved names fill 0 to 15; 总数 is 16.
    ''' </summary>
    Public Enum JianKong11

        保留0 = 0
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
        保留14
        保留15
#Region ""
        总数
#End Region
    End Enum

    ''' <summary>
    ''' Only the first five positions and a few at the top are named: 温度高IN is 10, 油压低IN is 11 and
    ''' 燃油位低IN is 13.
    ''' </summary>
    Public Enum JianKong16

        紧急输入口状态 = 0
        输入口1状态
        输入口2状态
        输入口3状态
        可编程输入口4
        保留5
        保留6
        保留7
        保留8
        保留9
        温度高IN
        油压低IN
        保留12
        燃油位低IN
        保留14
        保留15


#Region ""
        总数
#End Region

    End Enum

    ''' <summary>
    ''' After the start and fuel relays at 0 and 1, programmable output n is at n+1, so output 4 is
    ''' at 5.
    ''' </summary>
    Public Enum JianKong17

        起动继电器状态 = 0
        燃油继电器状态
        可编程1输出口状态
        可编程2输出口状态
        可编程3输出口状态
        可编程4输出口状态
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

#Region ""
        总数
#End Region

    End Enum


    ''' <summary>
    ''' 市电故障 is 0 and 市电无 is 5; positions 6 to 15 are reserved.
    ''' </summary>
    Public Enum JianKong18

        市电故障 = 0
        市电正常         '0 未检测到  1 正常
        市电过压         '0 未检测到  1 市电过压
        市电欠压         '0 未检测到  1 市电欠压
        市电缺相         '0 未检测到  1 市电缺相
        市电无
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


#Region ""
        总数
#End Region
    End Enum

    ''' <summary>
    ''' Only 0 and 1 are named; the rest are reserved.
    ''' </summary>
    Public Enum JianKong19

        发电正常 = 0
        不在开机时间内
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
        保留14
        保留15

#Region ""
        总数
#End Region

    End Enum

    ''' <summary>
    ''' The named entries are grouped at the top: 燃油位低停机IN is 12, and the three curve flags are 13
    ''' to 15.
    ''' </summary>
    Public Enum JianKong20

        保留0 = 0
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
        燃油位低停机IN
        温度曲线标志位
        油压曲线标志位
        液位曲线标志位

#Region ""
        总数
#End Region
    End Enum

    ''' <summary>
    ''' The only named entries are 温度高停机IN at 8 and 油压低停机IN at 9.
    ''' </summary>
    Public Enum JianKong21

        保留0 = 0
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        温度高停机IN
        油压低停机IN
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15

#Region ""
        总数
#End Region
    End Enum

#End Region

#Region "遥测"
    ''' <summary>
    ''' Indexes the measurement block from 0, with 总数 at 85. For example, 转速 is 23 and 控制器时间年 is 74.
    ''' </summary>
    Public Enum Monitor
        市电UA = &H0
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
        ''' The three phase currents take 14, 15 and 16.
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
        ''' <summary>
        ''' D正电压 is 25. The power values that follow come in pairs with the low word first, for
        ''' example 有功功率低 26 and 有功功率高 27.
        ''' </summary>
        D正电压
        有功功率低
        有功功率高
        无功功率低
        无功功率高
        视在功率低
        视在功率高
        功率因数
        可编程传感器值
        可编程传感器电阻值
        维护倒计时小时
        维护倒计时分
        发电机状态
        发电机状态延时
        自动运行状态
        自动运行状态延时
        ''' <summary>
        ''' Each state entry is followed by its delay entry: ATS运行状态 is 41 and its delay is 42.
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
        ''' Per-phase active power takes 55 to 57. The cumulative counters above put the high part
        ''' first (累计开机次数高位 49, 低位 50), but 累计燃油消耗 below puts the low part first (71, then 72).
        ''' </summary>
        A相有功功率
        B相有功功率
        C相有功功率
        负载输出百分比
        保留3
        保留4
        冷却液位
        机油温度
        冷却液压力
        燃油压力
        燃油温度
        进气口温度
        排气口温度
        涡轮压力
        燃油消耗
        保留5
        累计燃油消耗低位
        累计燃油消耗高位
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
        总数

    End Enum

#End Region

#Region "枚举 遥调"

    ''' <summary>
    ''' 控制器型号 is 0 and the coefficients take 1 to 31, so 总数 is 32. The base Addr_Adjust_9000 is
    ''' &amp;H2328, which is 9000.
    ''' </summary>
    Public Enum Adjust

        控制器型号 = 0
        ''' <summary>
        ''' Line-voltage coefficients take 1 to 6, and phase-voltage coefficients UA1 to UC2 take 7
        ''' to 12.
        ''' </summary>
        UAB1系数
        UBC1系数
        UCA1系数
        UAB2系数
        UBC2系数
        UCA2系数
        UA1系数
        UB1系数
        UC1系数
        UA2系数
        UB2系数
        UC2系数
        ''' <summary>
        ''' Current coefficients IA to IN take 13 to 16.
        ''' </summary>
        IA系数
        IB系数
        IC系数
        IN系数
        电池电压系数
        ''' <summary>
        ''' D正电压系数 is 18. The six power factor coefficients take 19 to 24, with mains phases before
        ''' generator phases.
        ''' </summary>
        D正电压系数
        市电A相功率因数系数
        市电B相功率因数系数
        市电C相功率因数系数
        发电A相功率因数系数
        发电B相功率因数系数
        发电C相功率因数系数
        保留0
        保留1
        保留2
        保留3
        传感器1出厂系数
        传感器2出厂系数
        传感器3出厂系数
        总数

    End Enum


    ''' <summary>
    ''' Year to second take 0 to 6, with 星期 at 3 between 日 and 时; 总数 is 7.
    ''' </summary>
    Public Enum AdjustDateTime
        控制器时间年 = 0
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        总数

    End Enum

#End Region

#Region "枚举 遥控"
    ''' <summary>
    ''' Has thirty members (0 to 29) and, unlike the other enums, no 总数. 保留 sits at 2 and 保留1 at 7,
    ''' so the reserved names' numbers do not match their values.
    ''' </summary>
    Public Enum Fun_05
        开机 = 0
        停机
        保留
        自动
        手动
        市电
        发电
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
        保留14
        保留15
        保留16
        保留17
        保留18
        保留19
        保留20
        保留21
        保留22
        保留23
    End Enum
#End Region

#Region "枚举 参数1000"
    ''' <summary>
    ''' Seven entries, 0 to 6.
    ''' </summary>
    Public Enum Config_1000
        市电不检测选项 = 0
        市电正常延时
        市电异常延时
        市电欠压阈值
        市电过压阈值
        市电缺项检测
        市电交流限制
        总数
    End Enum
#End Region

#Region "枚举 参数1100"
    ''' <summary>
    ''' Fifteen timers, 0 to 14.
    ''' </summary>
    Public Enum Config_1100
        开机延时 = 0
        停机延时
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
        升速脉冲时间
        降速脉冲时间
        燃油输出时间
        总数
    End Enum
#End Region

#Region "枚举 参数1200"
    ''' <summary>
    ''' Seventeen entries, with 保留 at 10 and 起动成功时油压延时 at 16.
    ''' </summary>
    Public Enum Config_1200

        发动机类型 = 0
        发动机齿数
        额定转速
        额定怠速
        速度信号丢失延时
        超速停机阈值
        欠速停机阈值
        电池电压过高阈值
        电池电压过低阈值
        充电失败电压差
        保留
        起动次数
        起动成功条件
        起动成功时发电频率
        起动成功时发动机转速
        起动成功时油压
        起动成功时油压延时
        总数
    End Enum
#End Region


#Region "枚举 参数1300"

    ''' <summary>
    ''' Thirteen entries, 0 to 12.
    ''' </summary>
    Public Enum Config_1300
        发电不检测选项 = 0
        发电机极数
        发电异常延时
        过压延时
        过压警告阈值
        欠压警告阈值
        发电过压停机阈值
        发电欠压停机阈值
        过频延时
        过频警告阈值
        欠频警告阈值
        过频停机阈值
        欠频停机阈值
        总数
    End Enum

#End Region

#Region "枚举 参数1400"
    ''' <summary>
    ''' Fifteen entries; 额定功率 is 8.
    ''' </summary>
    Public Enum Config_1400
        电流互感器变比 = 0
        满载电流
        过流类型
        过流延时
        延时倍率
        过流停机百分比
        过流警告百分比
        过功率动作
        额定功率
        过功率阈值
        过功率返回值
        过功率延时值
        不平衡电流使能
        不平衡电流阈值百分比
        补平衡电流延时
        总数
    End Enum

#End Region

#Region "枚举 参数1500"
    ''' <summary>
    ''' Three named entries, then three reserved ones; 总数 is 6.
    ''' </summary>
    Public Enum Config_1500

        开关转换延时 = 0
        合闸时间
        手动合闸使能
        保留1
        保留2
        保留3
        总数
    End Enum

#End Region

#Region "枚举 参数1600"
    ''' <summary>
    ''' Eight entries; 口令 is 3.
    ''' </summary>
    Public Enum Config_1600
        上电模式选择 = 0
        模块地址
        语言选择
        口令
        交流制式
        开机界面使能
        开机界面延时
        工作模式选择
        总数
    End Enum
#End Region

#Region "枚举 参数1700"
    ''' <summary>
    ''' The 22 fixed entries take 0 to 21. Then come sixteen custom points of four entries each (日,
    ''' 时, 分, 时长), so point N's 日 is at 22+4×(N−1): point 3's 日 is 30 and point 16's 时长 is 85,
    ''' making 总数 86.
    ''' </summary>
    Public Enum Config_1700
        定时开机使能设置 = 0
        定时开机帯载设置
        定时开机循环选择
        定时开机日
        定时开机周
        定时开机时
        定时开机分
        定时开机运行时间
        维护时间设置
        维护时间到动作
        维护类型
        维护密码
        维护到期年
        维护到期月
        维护到期日
        不开机使能设置
        不开机循环选择
        不开机日
        不开机周
        不开机时
        不开机分
        不开机持续时间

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


        总数
    End Enum
#End Region

    ''' <summary>
    ''' Plain ordinals 0, 1 and 2 with 总数 3. The members share names with the Config_ enums but hold
    ''' no addresses.
    ''' </summary>
    Public Enum BigConfig

        Config_1000 = 0
        Config_1100
        Config_2000
        总数

    End Enum

#Region "枚举 参数2000"
    ''' <summary>
    ''' Has three sensor sections, 103 entries in all. Water temperature takes 0 to 35 (X 10–17, Y
    ''' 18–25), oil pressure 36 to 66 (X 41–48, Y 49–56) and liquid level 67 to 102 (X 77–84, Y
    ''' 85–92). Each point's Y is eight after its X, so 水温第3个点X is 12 and its Y is 20.
    ''' </summary>
    Public Enum Config_2000
        水温类型 = 0
        温度传感器开路动作
        温度高停机动作
        温度高禁止停机使能
        水温过高停机值
        高温警告阈值
        加热器打开阈值
        加热器关闭阈值
        最长加热时间
        冷却风机温度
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
        油压类型
        油压传感器开路动作
        油压低禁止停机使能
        油压过低停机值
        低油压警告阈值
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

        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        保留17
        保留18
        保留19
        保留20

        '燃油和液位传感器
        两个传感器类型
        液位类型
        液位开路动作类型

        燃油位禁止停机使能
        液位过低警告值
        燃油位警告阈值
        燃油泵开阈值
        燃油泵关阈值
        油箱容积使能
        油箱容积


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

        保留21
        保留22
        保留23
        保留24
        保留25
        保留26
        保留27
        保留28
        保留29
        保留30

        总数
    End Enum
#End Region


#Region "枚举 参数2300"
    ''' <summary>
    ''' Has no explicit initializer but still starts at 0. Input n's setting is at 3×(n−1), its
    ''' valid type one after that and its delay two after, so input 4's delay is 11.
    ''' </summary>
    Public Enum Config_2300
        输入口1设置
        输入口1有效类型
        输入口1输入延时
        输入口2设置
        输入口2有效类型
        输入口2输入延时
        输入口3设置
        输入口3有效类型
        输入口3输入延时
        输入口4设置
        输入口4有效类型
        输入口4输入延时
        总数
    End Enum

#End Region

#Region "枚举 参数2400"
    ''' <summary>
    ''' Each output takes a pair: output n's logic is at 2×(n−1) and its setting at 2n−1, so output
    ''' 3's setting is 5.
    ''' </summary>
    Public Enum Config_2400
        输出口1逻辑 = 0
        开关量输出口1设置
        输出口2逻辑
        开关量输出口2设置
        输出口3逻辑
        开关量输出口3设置
        输出口4逻辑
        开关量输出口4设置
        总数
    End Enum
#End Region

End Module
