''' <summary>
''' Names, through enum members and constants, the status bits, parameter words and monitor words
''' exchanged with a motor and engine controller; nothing here runs. Each JianKong enum numbers the
''' 16 bit positions of one status word and ends with 总数 as its count. Each Config_ enum orders the
''' words of one parameter block, and the Addr_ constants hold the block numbers matching those
''' suffixes. Monitor orders the monitored words, and EnumData derives part of its values from
''' JianKong0.总数. Almost every value is implicit, so inserting, deleting or reordering a member
''' shifts every later member and 总数.
''' </summary>
Module Mod_Enums_1548
    '所有枚举变量名均与PC上位机对应,并进行了大量精简,
    '更易于实施和修改
    Public Enum JianKong0
        公共报警 = 0
        公共警告报警
        公共停机报警

        本地模式
        远程模式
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
    ''' <summary>
    ''' Reserved slots 3 to 8 put 起动失败 on bit 9, 温度高输入报警停机 on 10 and 燃油位低输入报警停机 on 14.
    ''' </summary>
    Public Enum JianKong1
        'address = 2
        紧急停机报警 = 0
        超速报警停机
        欠速报警停机
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8

        起动失败

        温度高输入报警停机
        油压低输入报警停机
        保留12
        保留13

        燃油位低输入报警停机
        液位低输入报警停机
        总数
    End Enum

    Public Enum JianKong2
        'address = 4
        母线电压高停机 = 0
        母线电压低停机
        母线过流停机
        旋变故障停机
        堵转故障停机
        电机温度高停机
        电机温度传感器开路停机
        驱动器温度高停机
        驱动器温度传感器开路停机
        电机参数辨识失败
        母线电流霍尔异常

        '寄存器名称描述与实际不符JianKong2.11=B12，ualso=Add 00B 警告状态 2013.7.22
        U相电流霍尔异常
        V相电流霍尔异常
        电机输出对地短路保留

        保留14
        保留15

        总数
    End Enum
    ''' <summary>
    ''' The reserved bits 3 and 7 separate the overvoltage group (0 to 2) from the overcurrent group
    ''' (4 to 6), so BMS通信失败停机报警 is bit 8 and 电池欠压停机报警 is bit 11.
    ''' </summary>
    Public Enum JianKong3
        'address = 6

        母线硬件过压保护停机 = 0
        母线ADC采样过压停机
        母线比较器过压停机
        保留3
        母线硬件过流保护停机
        母线ADC采样过流停机
        母线比较器过流停机
        保留7
        BMS通信失败停机报警
        VCU通信失败停机报警
        电池过压停机报警
        电池欠压停机报警
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum
    ''' <summary>
    ''' Reserved names do not give values here: counting on from 温度高停机报警 = 1 makes 保留3 equal 2 and
    ''' 保留4 equal 3. So 油压传感器开路停机报警 is 4, 液位低停机报警 is 10 and 可编程传感器1低停机报警 is 14.
    ''' </summary>
    Public Enum JianKong4
        'address = 8
        温度传感器开路停机报警 = 0
        温度高停机报警
        保留3
        保留4
        油压传感器开路停机报警
        保留6
        油压低停机报警
        保留8
        液位传感器开路停机报警
        保留10
        液位低停机报警
        保留12

        可编程1传感器开路停机报警
        可编程传感器1高停机报警
        可编程传感器1低停机报警
        保留15
        总数
    End Enum
    Public Enum JianKong5
        'address = 10
        保留0 = 0
        输入口1停机报警
        输入口2停机报警
        输入口3停机报警
        输入口4停机报警
        输入口5停机报警
        输入口6停机报警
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
    '寄存器11
    Public Enum JianKong11
        'address = 0x0B
        超速警告报警 = 0
        欠速警告报警
        保留2
        保留3
        停机失败警告报警
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        燃油位低警告输入
        液位低警告输入
        总数
    End Enum

    ''' <summary>
    ''' Nine named warnings take 0 to 8, so each reserved name sits one below its suffix (保留15 is
    ''' 14) and 总数 is 15, not 16 as in the other status enums.
    ''' </summary>
    Public Enum JianKong12
        母线电压高警告 = 0
        母线电压低警告
        母线过流警告
        旋变信号丢失警告
        堵转故障警告
        电机温度高警告
        电机温度传感器开路警告
        驱动器温度高警告
        驱动器温度传感器开路警告
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum
    ''' <summary>
    ''' With no explicit start the count begins at 0, so MCU温度高警告 is bit 7 and 电池欠压警告 is bit 11.
    ''' </summary>
    Public Enum JianKong13
        保留0
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        MCU温度高警告
        BMS通信失败警告
        VCU通信失败警告
        电池过压警告
        电池欠压警告
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum
    'address = 0x0e
    Public Enum JianKong14
        温度传感器开路警告报警 = 0
        温度高警告报警
        保留3
        保留4
        油压传感器开路警告报警
        保留6
        油压低警告报警
        保留8
        液位传感器开路警告报警
        保留10
        液位低警告报警
        保留12

        可编程1传感器开路警告报警
        可编程传感器1高警告报警
        可编程传感器1低警告报警
        可编程传感器1错误报警
        总数
    End Enum
    Public Enum JianKong15
        保留0
        输入口1警告报警
        输入口2警告报警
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
    Public Enum JianKong21
        唤醒输入 = 0
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5
        可编程输入口6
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
    ''' <summary>
    ''' 可编程输出口6 is 5 and 可编程输出口7 is 6, counting on from 预热继电器输出 at 4.
    ''' </summary>
    Public Enum JianKong22
        预充继电器输出 = 0
        主充继电器输出
        起动继电器输出
        燃油继电器输出
        预热继电器输出
        可编程输出口6
        可编程输出口7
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
    ''' <summary>
    ''' 开机延时 is 0 and 燃油输出时间 is 13; the blank lines skip nothing, so 安全运行时间 is 5 and 总数 is 14.
    ''' </summary>
    Public Enum Config_1000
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
        机组停稳时间
        机组过停稳时间

        燃油输出时间
        总数
    End Enum
    ''' <summary>
    ''' Each protection takes an enable, a set value, a return value (warnings only) and a delay, so
    ''' groups are 3 or 4 words wide. Traced through, 直流供电电压 is 16, 起动方式 is 25, 保留30 is 30 and 总数 is
    ''' 33.
    ''' </summary>
    Enum Config_1100
        发动机额定转速 = 0
        带载转速

        超速停机使能
        超速停机设置值
        超速停机延时值

        欠速停机使能
        欠速停机设置值
        欠速停机延时值

        超速警告使能
        超速警告设置值
        超速警告返回值
        超速警告延时值

        欠速警告使能
        欠速警告设置值
        欠速警告返回值
        欠速警告延时值

        直流供电电压
        直流供电过高警告使能
        直流供电过高警告设置值
        直流供电过高警告返回值
        直流供电过高警告延时值

        电池电压过低警告使能
        电池电压过低警告设置值
        电池电压过低警告返回值
        电池电压过低警告延时值

        起动方式
        起动转矩
        起动转速
        起动次数

        起动成功条件内容
        保留30
        起动成功转速
        起动成功油压

        总数
    End Enum

    ''' <summary>
    ''' Each loop has a proportional gain, an integral gain and a maximum, so the D axis is 8 to 10,
    ''' the Q axis 11 to 13 and the speed loop 14 to 16. Protection settings start at 母线过压停机使能 = 32,
    ''' and 输出功率限制 = 61 through 卸载斜率 = 69 leaves 总数 at 70.
    ''' </summary>
    Enum Config_1200
        电机极数 = 0
        旋变极数
        母线额定电压
        母线额定电流
        电机定子电阻

        电机定子电感
        电机反电势常数
        位置传感器初始角度
        D轴电流环比例增益
        D轴电流环积分增益

        D轴最大值
        Q轴电流环比例增益
        Q轴电流环积分增益
        Q轴最大值
        转速环比例增益
        转速环积分增益

        转速环最大值
        母线电流比例增益
        母线电流积分增益
        母线电流最大值
        功率环比例增益
        功率环积分增益

        功率环最大值
        编码器类型
        编码器方向选择
        载波频率
        给定转矩滤波时间

        弱磁环优化控制使能
        弱磁电压Kp
        弱磁电压Ki
        弱磁补偿D系数
        弱磁补偿Q系数

        母线过压停机使能
        母线过压停机设置值
        母线过压停机延时值
        母线欠压停机使能
        母线欠压停机设置值
        母线欠压停机延时值

        母线过压警告使能
        母线过压警告设置值
        母线过压警告返回值
        母线过压警告延时值
        母线欠压警告使能
        母线欠压警告设置值
        母线欠压警告返回值
        母线欠压警告延时值

        堵转停机使能
        堵转停机设置值
        堵转停机返回值
        堵转停机延时值
        堵转警告使能
        堵转警告设置值
        堵转警告返回值
        堵转警告延时值

        母线过流停机使能
        母线过流停机设置值
        母线过流停机延时值
        母线过流警告使能
        母线过流警告设置值
        母线过流警告返回值
        母线过流警告延时值


        '2013.9.20
        输出功率限制
        SOC停机值
        额定功率
        最小充电电流
        电流初始值L
        电流初始值H
        最小充电电流延时
        带载斜率
        卸载斜率

        '2013.9.20
        总数
    End Enum
    Public Enum Config_1600
        模块地址
        口令设置
        CAN波特率
        BMS通信失败动作
        VCU通信失败动作

        总数
    End Enum
    ''' <summary>
    ''' Sensors 1, 2, 3 and 5 take 25 words each: curve type, open action, three shutdown and four
    ''' warning settings for one limit, then eight X and eight Y points. So sensor 2 starts at 25
    ''' and sensor 3 at 50. Sensor 4 adds a selector, both limits and ten strings, so 传感器4选择 is 75
    ''' and 传感器4字符串10 is 117. Sensor 5 starts at 118, sensor 6 ends at 151, and 总数 is 152.
    ''' </summary>
    Public Enum Config_1700
        传感器1曲线类型
        传感器1开路动作
        传感器1上限停机使能
        传感器1上限停机设置值
        传感器1上限停机延时值
        传感器1上限警告使能
        传感器1上限警告设置值
        传感器1上限警告返回值
        传感器1上限警告延时值
        传感器1X1
        传感器1X2
        传感器1X3
        传感器1X4
        传感器1X5
        传感器1X6
        传感器1X7
        传感器1X8
        传感器1Y1
        传感器1Y2
        传感器1Y3
        传感器1Y4
        传感器1Y5
        传感器1Y6
        传感器1Y7
        传感器1Y8
        传感器2曲线类型
        传感器2开路动作
        传感器2下限停机使能
        传感器2下限停机设置值
        传感器2下限停机延时值
        传感器2下限警告使能
        传感器2下限警告设置值
        传感器2下限警告返回值
        传感器2下限警告延时值
        传感器2X1
        传感器2X2
        传感器2X3
        传感器2X4
        传感器2X5
        传感器2X6
        传感器2X7
        传感器2X8
        传感器2Y1
        传感器2Y2
        传感器2Y3
        传感器2Y4
        传感器2Y5
        传感器2Y6
        传感器2Y7
        传感器2Y8
        传感器3曲线类型
        传感器3开路动作
        传感器3下限停机使能
        传感器3下限停机设置值
        传感器3下限停机延时值
        传感器3下限警告使能
        传感器3下限警告设置值
        传感器3下限警告返回值
        传感器3下限警告延时值
        传感器3X1
        传感器3X2
        传感器3X3
        传感器3X4
        传感器3X5
        传感器3X6
        传感器3X7
        传感器3X8
        传感器3Y1
        传感器3Y2
        传感器3Y3
        传感器3Y4
        传感器3Y5
        传感器3Y6
        传感器3Y7
        传感器3Y8
        传感器4选择
        传感器4曲线类型
        传感器4开路动作
        传感器4上限停机使能
        传感器4上限停机设置值
        传感器4上限停机延时值
        传感器4下限停机使能
        传感器4下限停机设置值
        传感器4下限停机延时值
        传感器4上限警告使能
        传感器4上限警告设置值
        传感器4上限警告返回值
        传感器4上限警告延时值
        传感器4下限警告使能
        传感器4下限警告设置值
        传感器4下限警告返回值
        传感器4下限警告延时值
        传感器4X1
        传感器4X2
        传感器4X3
        传感器4X4
        传感器4X5
        传感器4X6
        传感器4X7
        传感器4X8
        传感器4Y1
        传感器4Y2
        传感器4Y3
        传感器4Y4
        传感器4Y5
        传感器4Y6
        传感器4Y7
        传感器4Y8
        传感器4字符串1
        传感器4字符串2
        传感器4字符串3
        传感器4字符串4
        传感器4字符串5
        传感器4字符串6
        传感器4字符串7
        传感器4字符串8
        传感器4字符串9
        传感器4字符串10
        传感器5曲线类型
        传感器5开路动作
        传感器5上限停机使能
        传感器5上限停机设置值
        传感器5上限停机延时值
        传感器5上限警告使能
        传感器5上限警告设置值
        传感器5上限警告返回值
        传感器5上限警告延时值
        传感器5X1
        传感器5X2
        传感器5X3
        传感器5X4
        传感器5X5
        传感器5X6
        传感器5X7
        传感器5X8
        传感器5Y1
        传感器5Y2
        传感器5Y3
        传感器5Y4
        传感器5Y5
        传感器5Y6
        传感器5Y7
        传感器5Y8
        传感器6曲线类型
        传感器6开路动作
        传感器6上限停机使能
        传感器6上限停机设置值
        传感器6上限停机延时值
        传感器6上限警告使能
        传感器6上限警告设置值
        传感器6上限警告返回值
        传感器6上限警告延时值

        总数
    End Enum
    ''' <summary>
    ''' Three words per input, ordered setting, active type, delay, so input n's setting is 3(n−1):
    ''' 输入口4设置 is 9 and 总数 is 18.
    ''' </summary>
    Public Enum Config_2000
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
        输入口5设置
        输入口5有效类型
        输入口5输入延时
        输入口6设置
        输入口6有效类型
        输入口6输入延时
        总数
    End Enum
    ''' <summary>
    ''' Two words per output with the active type first, the reverse of the input block, so 输出口5设置
    ''' is 2×4+1 = 9 and 总数 is 14.
    ''' </summary>
    Public Enum Config_3000
        输出口1有效类型
        输出口1设置
        输出口2有效类型
        输出口2设置
        输出口3有效类型
        输出口3设置
        输出口4有效类型
        输出口4设置
        输出口5有效类型
        输出口5设置
        输出口6有效类型
        输出口6设置
        输出口7有效类型
        输出口7设置
        总数
    End Enum
    ''' <summary>
    ''' 版本号 and 通信协议 each sit at 0 in one-word enums, while Addr_4000 and Addr_4001 are one apart.
    ''' </summary>
    Public Enum Config_4000
        版本号
        总数
    End Enum
    Public Enum Config_4001
        通信协议
        总数
    End Enum
    Public Const Notify_Addr As UInteger = 24
    ''' <summary>
    ''' Reserved 7 to 9 follow the two mode commands, so 遥控输出口n输出 is 9+n (output 1 is 10), 遥控预充 is
    ''' 17, 遥控主充 is 18 and 总数 is 19.
    ''' </summary>
    Public Enum Config_Fun05
        遥控开机
        遥控停机
        遥控复位
        遥控静音
        遥控快速停机

        本地模式
        遥控模式
        保留7
        保留8
        保留9

        遥控输出口1输出
        遥控输出口2输出
        遥控输出口3输出
        遥控输出口4输出
        遥控输出口5输出
        遥控输出口6输出
        遥控输出口7输出
        遥控预充
        遥控主充
        总数
    End Enum
    ''' <summary>
    ''' Addr_Monitor and Addr_Fun05 share the value 0; the other bases step from 1000 up to 9000.
    ''' </summary>
    Public Const Addr_Monitor As UInteger = 0
    Public Const Addr_1000 As UInteger = 1000
    Public Const Addr_1100 As UInteger = 1100
    Public Const Addr_1200 As UInteger = 1200
    Public Const Addr_1600 As UInteger = 1600
    Public Const Addr_1700 As UInteger = 1700
    Public Const Addr_2000 As UInteger = 2000
    Public Const Addr_3000 As UInteger = 3000
    Public Const Addr_4000 As UInteger = 4000
    Public Const Addr_4001 As UInteger = 4001
    Public Const Addr_adjust As UInteger = 9000
    Public Const Addr_Fun05 As UInteger = 0
    ''' <summary>
    ''' 保留0 fills 0, so 电池电压系数 is 1. The current offsets and phase coefficients run from 12 to 16,
    ''' and 相电流零点校准 at 18 gives 总数 19.
    ''' </summary>
    Public Enum Config_adjust
        保留0
        电池电压系数
        母线电压系数
        母线电流系数
        温度传感器系数电阻
        压力传感器系数电阻
        液位传感器系数电阻
        可编程1系数电阻
        可编程1系数电压
        可编程1系数电流
        电机温度系数电阻
        驱动器温度系数
        母线电流直流偏差
        A电流直流偏差
        C电流直流偏差
        A相电流系数
        C相电流系数
        母线电流零点校准
        相电流零点校准

        总数
    End Enum
    ''' <summary>
    ''' JianKong0 to JianKong24 use the numbers in their names, 0 to 24. So 母线电压 is 25, SOC is 38,
    ''' 发电机状态 is 58, 进入测试模式 is 79 and 总数 is 80.
    ''' </summary>
    Public Enum Monitor
        JianKong0 = 0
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

        '寄存器名称描述与实际不符JianKong11.11=B12，uaddress=Addr_Monitor+10 00B 警告状态 2013.7.22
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

        母线电压
        母线电流
        母线功率
        转速
        转矩
        A相电流
        C相电流
        目标转速
        目标转矩
        目标电压
        目标电流
        目标功率
        控制模式选择
        SOC
        '寄存器名称描述与实际不符保留39=39,and=Add 2013.7.22
        保留39
        直流供电电压
        保留41

        温度传感器电阻值
        温度数值

        油压传感器电阻值
        油压数值

        液位传感器电阻值
        液位数值

        可编程1传感器电阻值
        可编程1数值

        驱动器温度传感器电阻值
        驱动器温度数值

        电机温度传感器电阻值
        电机温度数值

        ''' <summary>
        ''' These four are 54 to 57, the numbers EnumData rebuilds from JianKong0.总数, so moving
        ''' members above them breaks that match.
        ''' </summary>
        d轴电压
        d轴电流
        q轴电压
        q轴电流


        发电机状态
        发电延时值
        远程开机状态
        远程开机延时值
        累计运行小时
        累计运行分钟
        累计运行秒种
        累计开机次数
        累计发电kwhL
        累计发电kwhH
        保留68
        保留69
        保留70
        控制器型号
        控制器软件版本
        控制器硬件版本
        发布年
        发布月
        发布日
        保留77             '寄存器名称描述与实际不符=73,and=144 2013.7.22
        保留78
        进入测试模式

        总数
    End Enum
    ''' <summary>
    ''' Explicit values 25 to 28 repeat the positions of Monitor's 母线电压, 母线电流, 母线功率 and 转速 under
    ''' other names.
    ''' </summary>
    Public Enum EnumData
        母排电压 = 25
        母排电流 = 26
        功率 = 27
        转速 = 28
        ''' <summary>
        ''' 16 (JianKong0.总数) + 38 = 54, which is Monitor's d轴电压. The next three follow at 55 to 57
        ''' and 总数 is 58, so changing the size of JianKong0 shifts all four away from Monitor.
        ''' </summary>
        d轴电压 = CInt(JianKong0.总数) + 38
        d轴电流
        q轴电压
        q轴电流
        总数
    End Enum
End Module
