' Holds only declarations: numeric base values and enums whose members name positions inside
' blocks of values. Enum members with no explicit value count up from 0, so each member's value is
' its place in the list. Most enums end with 总数, which equals the number of members before it
' unless an explicit value is given. Several bases plus a block's 总数 land exactly on the next
' base: for example, 2000 + 226 = 2226 and 2226 + 9 = 2235. Inserting or deleting a member shifts
' the value of every later member in that enum, so the lists are order-sensitive.
Imports EP_Cydalor
Imports EP_Cydalor.Mod_Enum_EP_Cydalor

''' <summary>
''' As a Module, there is one shared copy of each field for the whole project, and members are
''' reachable without qualification, so assigning to a non-Const field here changes the value seen
''' everywhere.
''' </summary>
Module Mod_Enum_EP4301

    ''' <summary>
    ''' This is the only Const base; every other base below is a Public field that can be reassigned
    ''' at run time. Its value equals Addr_Config_2235 plus Config_2235.总数 (2235 + 7 = 2242).
    ''' </summary>
    Public Const Addr_Config_2242 As UShort = 2242
    ''' <summary>
    ''' Declared As Object with no initializer, so it holds Nothing until something assigns it, and
    ''' member access on it is late-bound. The same holds for Addr_Config_CANSendout.
    ''' </summary>
    Public Addr_Config_CAN As Object
    Public Addr_Config_CANSendout As Object
    ''' <summary>
    ''' Both Addr_JianKong and Addr_Monitor start at 0, unlike the other bases, which start at the
    ''' number in their name.
    ''' </summary>
    Public Addr_JianKong As UShort = 0
    Public Addr_Monitor As UShort = 0
    ''' <summary>
    ''' Config_1000.总数 is 90, so 1000 + 90 = 1090, which is one below Addr_Adjust_1091.
    ''' </summary>
    Public Addr_Config_1000 As UShort = 1000
    ''' <summary>
    ''' Config_1106.总数 is 96, so values from this base run to 1106 + 95 = 1201.
    ''' </summary>
    Public Addr_Config_1106 As UShort = 1106
    ''' <summary>
    ''' Adjust.总数 is 11, so 1091 + 11 = 1102, which stays below Addr_Config_1106.
    ''' </summary>
    Public Addr_Adjust_1091 As UShort = 1091
    ''' <summary>
    ''' 2226 + Adjust_2226.总数 (9) = 2235, the value of Addr_Config_2235.
    ''' </summary>
    Public Addr_Adjust_2226 As UShort = 2226
    ''' <summary>
    ''' 2000 + Config_2000.总数 (226) = 2226, the value of Addr_Adjust_2226.
    ''' </summary>
    Public Addr_Config_2000 As UShort = 2000
    Public Addr_Config_2235 As UShort = 2235
    ''' <summary>
    ''' 4000 + Config_4000.总数 (500) = 4500, the value of Addr_Config_4500.
    ''' </summary>
    Public Addr_Config_4000 As UShort = 4000
    Public Addr_Config_4500 As UShort = 4500
    Public Addr_Config_4600 As UShort = 4600
    Public Addr_Config_4800 As UShort = 4800
    Public Addr_Config_4700 As UShort = 4700
    ''' <summary>
    ''' Typed Integer rather than UShort, and without the underscore the other bases use. 72 +
    ''' AdjustDateTime.总数 (7) = 79.
    ''' </summary>
    Public AddrAdjustDateTime As Integer = 72
    Public Addr_Config_5000 As UShort = 5000
    ''' <summary>
    ''' 10000 + Config_10000.总数 (260) = 10260, which is well inside the UShort range of 0 to 65535.
    ''' </summary>
    Public Addr_Config_10000 As UShort = 10000

    ''' <summary>
    ''' The members take values 0 to 10, so 总数 is 11. D正电压系数, for example, is 6.
    ''' </summary>
    Public Enum Adjust
        传感器3电压型系数
        传感器3电流型系数
        可编程传感器1电阻系数
        可编程传感器2电阻系数
        传感器3电阻型系数
        电池电压系数
        D正电压系数
        锁机设置
        控制器型号
        传感器1电流型系数
        传感器2电流型系数
        总数
    End Enum

    ''' <summary>
    ''' Seven members, 0 to 6, listed by name from year down to second with the weekday between day
    ''' and hour. 总数 is 7.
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
    ''' Three members per sensor, in the order voltage, current, resistance, so sensor n's first
    ''' member is (n − 4) × 3. Sensor 5 therefore starts at 3, and 总数 is 9.
    ''' </summary>
    Public Enum Adjust_2226
        传感器4电压型系数
        传感器4电流型系数
        传感器4电阻型系数
        传感器5电压型系数
        传感器5电流型系数
        传感器5电阻型系数
        传感器6电压型系数
        传感器6电流型系数
        传感器6电阻型系数
        总数
    End Enum

    ''' <summary>
    ''' The members share their names with the enum types Config_1000 and Config_2000, but their
    ''' values are 0 and 1, not 1000 and 2000.
    ''' </summary>
    Public Enum BigConfig
        Config_1000
        Config_2000
        总数
    End Enum

    ''' <summary>
    ''' Blank lines split the members into groups of four. Each numbered 保留 member equals its own
    ''' ordinal (保留21 = 21, 保留47 = 47), which gives a quick check that nothing earlier has shifted.
    ''' 总数 is 90.
    ''' </summary>
    Public Enum Config_1000
        菜单
        SPN1高
        SPN1低
        ''' <summary>
        ''' FMI1 is 3, while FMI2 only appears at 48, after the first programmable sensor's block.
        ''' </summary>
        FMI1

        SPN2高
        SPN2低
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
        保留21
        发动机额定转速
        发动机怠速

        保留24
        欠速停机阈值
        超速停机阈值
        保留27

        可编程传感器1类型
        可编程传感器1曲线类型
        可编程传感器1开路动作类型
        可编程传感器1过高停机使能

        可编程传感器1过高停机阈值
        可编程传感器1过高停机延时值
        可编程传感器1过高警告使能
        可编程传感器1过高警告阈值

        可编程传感器1过高警告返回值
        可编程传感器1过高警告延时值
        可编程传感器1过低停机使能
        可编程传感器1过低停机阈值

        可编程传感器1过低停机延时值
        可编程传感器1过低警告使能
        可编程传感器1过低警告阈值
        可编程传感器1过低警告返回值

        可编程传感器1过低警告延时值
        面板按键禁止
        保留46
        保留47

        ''' <summary>
        ''' FMI2 = 48, SPN3高 = 49, SPN3低 = 50 and FMI3 = 51.
        ''' </summary>
        FMI2
        SPN3高
        SPN3低
        FMI3

        开关量输出口1设置
        开关量输出口2设置
        开关量输出口3设置
        可编程传感器2类型

        可编程传感器2曲线类型
        可编程传感器2开路动作类型
        可编程传感器2过高停机使能
        可编程传感器2过高停机阈值

        可编程传感器2过高停机延时值
        可编程传感器2过高警告使能
        可编程传感器2过高警告阈值
        可编程传感器2过高警告返回值

        可编程传感器2过高警告延时值
        可编程传感器2过低停机使能
        可编程传感器2过低停机阈值
        可编程传感器2过低停机延时值

        可编程传感器2过低警告使能
        可编程传感器2过低警告阈值
        可编程传感器2过低警告返回值
        可编程传感器2过低警告延时值

        语言选择
        口令
        起动成功条件
        起动成功时发动机转速

        充电失败电压
        起动成功时油压
        起动成功时油压延时
        模块地址

        速度信号丢失延时
        背光亮度
        油压类型
        液位类型

        ''' <summary>
        ''' CAN1发送 through CAN4发送 are 84 to 87.
        ''' </summary>
        CAN1发送
        CAN2发送
        CAN3发送
        CAN4发送

        ''' <summary>
        ''' CANTMR输出 is 88 and 开机界面使能 is 89, which leaves 总数 at 90.
        ''' </summary>
        CANTMR输出
        开机界面使能
        总数
    End Enum

    ''' <summary>
    ''' Only CAN0 (0) is named, and 总数 is pinned to 260. Values 1 to 259 have no names but can still
    ''' be produced by casting an integer, because VB enums accept any value of their underlying
    ''' type.
    ''' </summary>
    Public Enum Config_10000
        CAN0
        总数 = 260
    End Enum

    ''' <summary>
    ''' Each sensor has 16 members: eight X points, then eight Y points. Sensor n's point k X is (n
    ''' − 1) × 16 + (k − 1), and its Y is 8 higher. For example, 传感器3第2个点Y = 32 + 8 + 1 = 41. 总数 is
    ''' 96.
    ''' </summary>
    Public Enum Config_1106
        传感器1第1个点X
        传感器1第2个点X
        传感器1第3个点X
        传感器1第4个点X
        传感器1第5个点X
        传感器1第6个点X
        传感器1第7个点X
        传感器1第8个点X
        传感器1第1个点Y
        传感器1第2个点Y
        传感器1第3个点Y
        传感器1第4个点Y
        传感器1第5个点Y
        传感器1第6个点Y
        传感器1第7个点Y
        传感器1第8个点Y

        传感器2第1个点X
        传感器2第2个点X
        传感器2第3个点X
        传感器2第4个点X
        传感器2第5个点X
        传感器2第6个点X
        传感器2第7个点X
        传感器2第8个点X
        传感器2第1个点Y
        传感器2第2个点Y
        传感器2第3个点Y
        传感器2第4个点Y
        传感器2第5个点Y
        传感器2第6个点Y
        传感器2第7个点Y
        传感器2第8个点Y

        传感器3第1个点X
        传感器3第2个点X
        传感器3第3个点X
        传感器3第4个点X
        传感器3第5个点X
        传感器3第6个点X
        传感器3第7个点X
        传感器3第8个点X
        传感器3第1个点Y
        传感器3第2个点Y
        传感器3第3个点Y
        传感器3第4个点Y
        传感器3第5个点Y
        传感器3第6个点Y
        传感器3第7个点Y
        传感器3第8个点Y

        传感器4第1个点X
        传感器4第2个点X
        传感器4第3个点X
        传感器4第4个点X
        传感器4第5个点X
        传感器4第6个点X
        传感器4第7个点X
        传感器4第8个点X
        传感器4第1个点Y
        传感器4第2个点Y
        传感器4第3个点Y
        传感器4第4个点Y
        传感器4第5个点Y
        传感器4第6个点Y
        传感器4第7个点Y
        传感器4第8个点Y

        传感器5第1个点X
        传感器5第2个点X
        传感器5第3个点X
        传感器5第4个点X
        传感器5第5个点X
        传感器5第6个点X
        传感器5第7个点X
        传感器5第8个点X
        传感器5第1个点Y
        传感器5第2个点Y
        传感器5第3个点Y
        传感器5第4个点Y
        传感器5第5个点Y
        传感器5第6个点Y
        传感器5第7个点Y
        传感器5第8个点Y

        传感器6第1个点X
        传感器6第2个点X
        传感器6第3个点X
        传感器6第4个点X
        传感器6第5个点X
        传感器6第6个点X
        传感器6第7个点X
        传感器6第8个点X
        传感器6第1个点Y
        传感器6第2个点Y
        传感器6第3个点Y
        传感器6第4个点Y
        传感器6第5个点Y
        传感器6第6个点Y
        传感器6第7个点Y
        传感器6第8个点Y

        总数
    End Enum

    ''' <summary>
    ''' Each programmable-sensor block has the same 17 members in the same order as in Config_1000.
    ''' Sensor 3 spans 6 to 22, sensor 4 spans 175 to 191, sensor 5 spans 192 to 208 and sensor 6
    ''' spans 209 to 225, giving 总数 226. 保留64, 保留84 and 保留145 to 保留174 equal their ordinals.
    ''' </summary>
    Public Enum Config_2000
        发动机类型
        电池电压过高阈值
        电池电压过低阈值
        ECU调速地址

        过载控制输出
        过载控制输出阈值
        可编程传感器3类型
        可编程传感器3曲线类型

        可编程传感器3开路动作类型
        可编程传感器3过高停机使能
        可编程传感器3过高停机阈值
        可编程传感器3过高停机延时值

        可编程传感器3过高警告使能
        可编程传感器3过高警告阈值
        可编程传感器3过高警告返回值
        可编程传感器3过高警告延时值

        可编程传感器3过低停机使能
        可编程传感器3过低停机阈值
        可编程传感器3过低停机延时值
        可编程传感器3过低警告使能

        可编程传感器3过低警告阈值
        可编程传感器3过低警告返回值
        可编程传感器3过低警告延时值
        欠速警告

        欠速警告阈值
        欠速警告返回值
        欠速警告延时值
        ECU报警停机使能

        发动机温度过高停机使能
        发动机温度过高警告使能
        发动机温度过高停机阈值
        发动机温度过高停机延时

        发动机温度过高警告阈值
        发动机温度过高警告返回值
        发动机温度过高警告延时
        SPN报警版本

        模块类型
        过载控制输出返回值
        升速脉冲时间
        降速脉冲时间

        过载控制输出延时
        分闸时间
        输入口1设置
        输入口1输入延时

        输入口2设置
        输入口2输入延时
        输入口3设置
        输入口3输入延时

        输入口1有效类型
        输入口2有效类型
        输入口3有效类型
        机油压力过低停机使能

        机油压力低警告使能
        ''' <summary>
        ''' ECU调速斜率 (53) and ECU调速步长 (54) sit between 机油压力低警告使能 (52) and 机油压力过低停机阈值 (55), so the
        ''' oil-pressure members are not contiguous.
        ''' </summary>
        ECU调速斜率
        ECU调速步长
        机油压力过低停机阈值

        机油压力过低停机延时
        机油压力过低警告阈值
        机油压力过低警告返回值
        机油压力过低警告延时

        高限输出转速
        低限输出转速
        DPF显示使能
        调速接口选择

        保留64
        怠速电压
        额速电压
        云猫加密使能

        云猫加密密码
        云猫加密延时
        ''' <summary>
        ''' The RS485 members are 70 to 72, followed by CAN波特率 at 73.
        ''' </summary>
        RS485波特率
        RS485停止位

        RS485校验位
        CAN波特率
        匹配电阻使能
        自定义主题左上

        自定义主题左下
        自定义主题右上
        自定义主题右下
        超速警告使能

        超速阈值
        超速返回值
        超速延时值
        维护密码设置

        保留84
        自定义输出1有效时间段
        自定义输出1延时输出时间
        自定义输出1输出时间

        自定义输出1与输出有效类型
        自定义输出1与输出内容
        自定义输出2有效时间段
        自定义输出2延时输出时间

        自定义输出2输出时间
        自定义输出2与输出有效类型
        自定义输出2与输出内容
        自定义输出3有效时间段

        自定义输出3延时输出时间
        自定义输出3输出时间
        自定义输出3与输出有效类型
        自定义输出3与输出内容

        自定义组合输出配置内容1或输出1有效类型
        自定义组合输出配置内容1或输出1内容
        自定义组合输出配置内容1或输出2有效类型
        自定义组合输出配置内容1或输出2内容

        自定义组合输出配置内容1与输出有效类型
        自定义组合输出配置内容1与输出内容
        自定义组合输出配置内容2或输出1有效类型
        自定义组合输出配置内容2或输出1内容

        自定义组合输出配置内容2或输出2有效类型
        自定义组合输出配置内容2或输出2内容
        自定义组合输出配置内容2与输出有效类型
        自定义组合输出配置内容2与输出内容

        自定义组合输出配置内容3或输出1有效类型
        自定义组合输出配置内容3或输出1内容
        自定义组合输出配置内容3或输出2有效类型
        自定义组合输出配置内容3或输出2内容

        自定义组合输出配置内容3与输出有效类型
        自定义组合输出配置内容3与输出内容

        维护1使能
        维护1维护时间
        维护1时间到动作类型
        维护1预警A时间

        维护1预警A动作
        维护1年
        维护1月
        维护1日

        维护1复位
        维护2使能
        维护2维护时间
        维护2时间到动作类型

        维护2预警A时间
        维护2预警A动作
        维护2年
        维护2月

        维护2日
        维护2复位
        维护3使能
        维护3维护时间

        维护3时间到动作类型
        维护3预警A时间
        维护3预警A动作
        维护3年

        维护3月
        维护3日
        维护3复位
        保留145

        保留146
        保留147
        保留148
        保留149

        保留150
        保留151
        保留152
        保留153

        保留154
        保留155
        保留156
        保留157

        保留158
        保留159
        保留160
        保留161

        保留162
        保留163
        保留164
        保留165

        保留166
        保留167
        保留168
        保留169

        保留170
        保留171
        保留172
        保留173

        保留174

        可编程传感器4类型
        可编程传感器4曲线类型
        可编程传感器4开路动作类型
        可编程传感器4过高停机使能

        可编程传感器4过高停机阈值
        可编程传感器4过高停机延时值
        可编程传感器4过高警告使能
        可编程传感器4过高警告阈值

        可编程传感器4过高警告返回值
        可编程传感器4过高警告延时值
        可编程传感器4过低停机使能
        可编程传感器4过低停机阈值

        可编程传感器4过低停机延时值
        可编程传感器4过低警告使能
        可编程传感器4过低警告阈值
        可编程传感器4过低警告返回值

        可编程传感器4过低警告延时值
        可编程传感器5类型
        可编程传感器5曲线类型
        可编程传感器5开路动作类型

        可编程传感器5过高停机使能
        可编程传感器5过高停机阈值
        可编程传感器5过高停机延时值
        可编程传感器5过高警告使能

        可编程传感器5过高警告阈值
        可编程传感器5过高警告返回值
        可编程传感器5过高警告延时值
        可编程传感器5过低停机使能

        可编程传感器5过低停机阈值
        可编程传感器5过低停机延时值
        可编程传感器5过低警告使能
        可编程传感器5过低警告阈值

        可编程传感器5过低警告返回值
        可编程传感器5过低警告延时值
        可编程传感器6类型
        可编程传感器6曲线类型

        可编程传感器6开路动作类型
        可编程传感器6过高停机使能
        可编程传感器6过高停机阈值
        可编程传感器6过高停机延时值

        可编程传感器6过高警告使能
        可编程传感器6过高警告阈值
        可编程传感器6过高警告返回值
        可编程传感器6过高警告延时值

        可编程传感器6过低停机使能
        可编程传感器6过低停机阈值
        可编程传感器6过低停机延时值
        可编程传感器6过低警告使能

        可编程传感器6过低警告阈值
        可编程传感器6过低警告返回值
        可编程传感器6过低警告延时值

        总数
    End Enum

#Region "Config_2235 "
    ''' <summary>
    ''' Seven members, 0 to 6. 2235 + 7 reaches Addr_Config_2242 exactly.
    ''' </summary>
    Public Enum Config_2235
        怠速电流
        额速电流
        本地传感器通道选择
        远程传感器通道选择

        输出1有效类型
        输出2有效类型
        输出3有效类型

        总数
    End Enum
#End Region

#Region "Config_2242 "
    ''' <summary>
    ''' Here the numbered 保留 members do not equal their ordinals: 保留n = n + 3, because four named
    ''' members come first, so 保留60 is 63 and 总数 is 64.
    ''' </summary>
    Public Enum Config_2242
        小时计类型
        流量使能
        流量系数
        流量单位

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
        保留24
        保留25
        保留26
        保留27
        保留28
        保留29
        保留30

        保留31
        保留32
        保留33
        保留34
        保留35
        保留36
        保留37
        保留38
        保留39
        保留40

        保留41
        保留42
        保留43
        保留44
        保留45
        保留46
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
        保留60

        总数
    End Enum
#End Region

    ''' <summary>
    ''' Only ID1描述 (0) is named, and 总数 is fixed at 500 rather than counted.
    ''' </summary>
    Public Enum Config_4000
        ID1描述
        总数 = 500
    End Enum

    ''' <summary>
    ''' Ten strings per sensor, so sensor n's string k is (n − 1) × 10 + (k − 1). For example,
    ''' 可编程传感器4字符串3 = 32. 总数 is 60.
    ''' </summary>
    Public Enum Config_4500
        可编程传感器1字符串1
        可编程传感器1字符串2
        可编程传感器1字符串3
        可编程传感器1字符串4
        可编程传感器1字符串5
        可编程传感器1字符串6
        可编程传感器1字符串7
        可编程传感器1字符串8
        可编程传感器1字符串9
        可编程传感器1字符串10

        可编程传感器2字符串1
        可编程传感器2字符串2
        可编程传感器2字符串3
        可编程传感器2字符串4
        可编程传感器2字符串5
        可编程传感器2字符串6
        可编程传感器2字符串7
        可编程传感器2字符串8
        可编程传感器2字符串9
        可编程传感器2字符串10

        可编程传感器3字符串1
        可编程传感器3字符串2
        可编程传感器3字符串3
        可编程传感器3字符串4
        可编程传感器3字符串5
        可编程传感器3字符串6
        可编程传感器3字符串7
        可编程传感器3字符串8
        可编程传感器3字符串9
        可编程传感器3字符串10

        可编程传感器4字符串1
        可编程传感器4字符串2
        可编程传感器4字符串3
        可编程传感器4字符串4
        可编程传感器4字符串5
        可编程传感器4字符串6
        可编程传感器4字符串7
        可编程传感器4字符串8
        可编程传感器4字符串9
        可编程传感器4字符串10

        可编程传感器5字符串1
        可编程传感器5字符串2
        可编程传感器5字符串3
        可编程传感器5字符串4
        可编程传感器5字符串5
        可编程传感器5字符串6
        可编程传感器5字符串7
        可编程传感器5字符串8
        可编程传感器5字符串9
        可编程传感器5字符串10

        可编程传感器6字符串1
        可编程传感器6字符串2
        可编程传感器6字符串3
        可编程传感器6字符串4
        可编程传感器6字符串5
        可编程传感器6字符串6
        可编程传感器6字符串7
        可编程传感器6字符串8
        可编程传感器6字符串9
        可编程传感器6字符串10

        总数
    End Enum

    ''' <summary>
    ''' The same ten-per-port layout as Config_4500, across three ports, so 总数 is 30.
    ''' </summary>
    Public Enum Config_4600
        开关量输入口1显示字符串1
        开关量输入口1显示字符串2
        开关量输入口1显示字符串3
        开关量输入口1显示字符串4
        开关量输入口1显示字符串5
        开关量输入口1显示字符串6
        开关量输入口1显示字符串7
        开关量输入口1显示字符串8
        开关量输入口1显示字符串9
        开关量输入口1显示字符串10

        开关量输入口2显示字符串1
        开关量输入口2显示字符串2
        开关量输入口2显示字符串3
        开关量输入口2显示字符串4
        开关量输入口2显示字符串5
        开关量输入口2显示字符串6
        开关量输入口2显示字符串7
        开关量输入口2显示字符串8
        开关量输入口2显示字符串9
        开关量输入口2显示字符串10

        开关量输入口3显示字符串1
        开关量输入口3显示字符串2
        开关量输入口3显示字符串3
        开关量输入口3显示字符串4
        开关量输入口3显示字符串5
        开关量输入口3显示字符串6
        开关量输入口3显示字符串7
        开关量输入口3显示字符串8
        开关量输入口3显示字符串9
        开关量输入口3显示字符串10

        总数
    End Enum

    ''' <summary>
    ''' Two members per input port, action then range, so port n's action is (n − 1) × 2. 总数 is 6.
    ''' </summary>
    Public Enum Config_4700
        开关量输入口1有效动作
        开关量输入口1有效范围
        开关量输入口2有效动作
        开关量输入口2有效范围
        开关量输入口3有效动作
        开关量输入口3有效范围
        总数
    End Enum

    ''' <summary>
    ''' Ten strings per maintenance item across three items, so 维护2字符串1 is 10 and 总数 is 30.
    ''' </summary>
    Public Enum Config_4800
        维护1字符串1
        维护1字符串2
        维护1字符串3
        维护1字符串4
        维护1字符串5
        维护1字符串6
        维护1字符串7
        维护1字符串8
        维护1字符串9
        维护1字符串10

        维护2字符串1
        维护2字符串2
        维护2字符串3
        维护2字符串4
        维护2字符串5
        维护2字符串6
        维护2字符串7
        维护2字符串8
        维护2字符串9
        维护2字符串10

        维护3字符串1
        维护3字符串2
        维护3字符串3
        维护3字符串4
        维护3字符串5
        维护3字符串6
        维护3字符串7
        维护3字符串8
        维护3字符串9
        维护3字符串10

        总数
    End Enum

    ''' <summary>
    ''' As in Config_4000, only CAN0 is named, and 总数 is pinned at 850.
    ''' </summary>
    Public Enum Config_5000
        CAN0
        总数 = 850
    End Enum

    ''' <summary>
    ''' SPN is 0 and the two ID members are 1 and 2. Each range bound takes two consecutive members,
    ''' suffixed 1 then 2, so the four bounds occupy 9 to 16 and 总数 is 17.
    ''' </summary>
    Public Enum Config_CAN
        SPN
        ID1
        ID2
        超时
        起始字节
        起始位
        长度
        保留小数位数
        单位
        接收数据最小值1
        接收数据最小值2
        接收数据最大值1
        接收数据最大值2
        转换最小值1
        转换最小值2
        转换最大值1
        转换最大值2
        总数
    End Enum

    ''' <summary>
    ''' 数据1 through 数据8 are 4 to 11 and 触发方式 is 12, so 总数 is 13.
    ''' </summary>
    Public Enum Config_CANSendout
        ID1
        ID2
        周期
        字节
        数据1
        数据2
        数据3
        数据4
        数据5
        数据6
        数据7
        数据8
        触发方式
        总数
    End Enum

    ''' <summary>
    ''' The only enum here with no 总数 member. Its seven members run from 0 to 6.
    ''' </summary>
    Public Enum Fun_05
        开机
        停机
        试机
        自动
        手动
        发电
        市电
    End Enum

    ''' <summary>
    ''' Each member's value is one less than the number in its name: JianKong1 is 0 and Jiankong15
    ''' is 14. Jiankong12, Jiankong14 and Jiankong15 differ only in case, and since VB identifiers
    ''' ignore case, JianKong.JianKong12 still resolves to Jiankong12.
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
        Jiankong12
        JianKong13
        Jiankong14
        Jiankong15

        总数
    End Enum

    ''' <summary>
    ''' This and each of JianKong2 through JianKong15 has exactly eight members, 0 to 7, with 总数 at
    ''' 8.
    ''' </summary>
    Public Enum JianKong1
        公共报警
        公共警告报警
        公共停机报警
        保留3
        锁机模式
        保留5
        保留6
        保留7
        总数
    End Enum

    Public Enum JianKong10
        传感器6开路警告
        传感器6高警告
        传感器6低警告
        保留3
        保留4
        保留5
        需要服务再生
        ECU警告
        总数
    End Enum

    Public Enum JianKong11
        ECU停机报警
        ECU通信失败报警
        传感器4高停机
        传感器4低停机
        传感器6高停机
        传感器6低停机
        高水温报警停机
        低油压报警停机
        总数
    End Enum

    Public Enum JianKong12
        传感器1高警告
        传感器1低警告
        传感器2高警告
        传感器2低警告
        传感器3高警告
        传感器3低警告
        传感器4高警告
        传感器4低警告
        总数
    End Enum

    Public Enum JianKong13
        传感器1高停机
        传感器1低停机
        传感器2高停机
        传感器2低停机
        传感器3高停机
        传感器3低停机
        传感器5高停机
        传感器5低停机
        总数
    End Enum

    ''' <summary>
    ''' The unnumbered 保留 member sits at 5.
    ''' </summary>
    Public Enum JianKong14
        输入口1警告
        输入口2警告
        输入口3警告
        传感器5高警告
        传感器5低警告
        保留
        远程CAN通信失败
        本地CAN通信失败
        总数
    End Enum

    Public Enum JianKong15
        输入口1报警停机
        输入口2报警停机
        输入口3报警停机
        保留3
        保留4
        保留5
        保留6
        保留7
        总数
    End Enum

    Public Enum JianKong2
        紧急停机输出
        超速报警停机
        欠速报警停机
        速度信号丢失停机
        发动机温度高
        机油压力低停机报警
        维护2报警停机
        维护1报警停机
        总数
    End Enum

    Public Enum JianKong3
        超速警告
        保留1
        保留2
        保留3
        维护1警告
        维护2警告
        维护3警告
        保留7
        总数
    End Enum

    Public Enum JianKong4
        水温高警告报警
        油压低警告报警
        发动机温度高警告
        停机失败警告报警
        油位低警告
        充电失败警告
        电池电压过低警告报警
        电池电压过高警告报警
        总数
    End Enum

    Public Enum JianKong5
        传感器5开路警告
        速度信号丢失警告
        传感器4开路警告
        传感器1开路警告
        传感器2开路警告
        传感器3开路警告
        充电器充电失败警告
        机油压力低警告
        总数
    End Enum

    Public Enum JianKong6
        维护3报警停机
        可编程传感器4开路停机
        可编程传感器5开路停机
        可编程传感器6开路停机
        可编程传感器1开路停机
        可编程传感器2开路停机
        可编程传感器3开路停机
        起动失败报警
        总数
    End Enum

    Public Enum JianKong7
        紧急输入口状态
        可编程输入口1
        可编程输入口2
        可编程输入口3
        保留4
        保留5
        保留6
        保留7
        总数
    End Enum

    ''' <summary>
    ''' 保留8 sits at ordinal 7, so in this enum the number in the 保留 name does not match the
    ''' position.
    ''' </summary>
    Public Enum JianKong8
        起动继电器输出
        燃油继电器输出
        可编程输出口1
        可编程输出口2
        可编程输出口3
        CANTMR
        RS485匹配电阻
        保留8
        总数
    End Enum

    Public Enum JianKong9
        保留0
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        总数
    End Enum

    ''' <summary>
    ''' Named values run continuously from 0 to 176, then jump to 259. 总数 ends as 324, one past
    ''' 排气口20, so it is not a count of the named members. Values 177 to 258, 262 to 299, 301 to 303
    ''' and 305 to 322 have no names.
    ''' </summary>
    Public Enum Monitor
        can1_1
        can1_2
        can2_1
        can2_2
        can3_1
        can3_2
        can4_1
        can4_2
        can5_1
        can5_2
        can6_1
        can6_2
        can7_1
        can7_2
        can8_1
        can8_2

        can9_1
        can9_2
        can10_1
        can10_2
        can11_1
        can11_2
        can12_1
        can12_2
        can13_1
        can13_2
        can14_1
        can14_2
        can15_1
        can15_2
        can16_1
        can16_2

        ''' <summary>
        ''' For N up to 17, canN_1 is 2 × (N − 1) and canN_2 is one more, so can17_2 is 33. Later
        ''' can pairs are interleaved with other members, so this formula stops here.
        ''' </summary>
        can17_1
        can17_2
        可编程传感器1值
        可编程传感器1电阻

        可编程传感器2值
        可编程传感器2电阻
        可编程传感器3值
        可编程传感器3电阻

        转速
        电池电压
        D正电压
        ''' <summary>
        ''' can18_1 resumes at 43, after the sensor and speed members at 34 to 42.
        ''' </summary>
        can18_1

        can18_2
        can19_1
        can19_2
        can20_1

        can20_2
        can21_1
        can21_2
        can22_1

        can22_2
        can23_1
        can23_2
        can24_1

        can24_2
        can25_1
        can25_2
        控制器运行状态

        控制器运行状态延时
        发动机油压
        发动机负载率
        ATS运行状态

        ATS运行状态延时
        can26_1
        can26_2
        can27_1

        can27_2
        can28_1
        can28_2
        can29_1

        can29_2
        can30_1
        can30_2
        can31_1

        can31_2
        累计开机次数高位
        累计开机次数低位
        ''' <summary>
        ''' 累计开机次数高位 and 低位 are 77 and 78, in that order. The 累计燃油消耗 pair at 104 and 105 and the
        ''' ECU运行时间 pair at 139 and 140 list 低位 first, so the two halves' order differs from pair to
        ''' pair.
        ''' </summary>
        can32_1

        can32_2
        can33_1
        can33_2
        软件版本

        控制器硬件版本
        can34_1
        can34_2
        can35_1

        can35_2
        can36_1
        can36_2
        保留91

        保留92
        节气门开度
        冷却液位
        机油温度

        冷却液压力
        燃油压力
        燃油温度
        进气口温度

        排气口温度
        涡轮压力
        燃油消耗
        保留103

        累计燃油消耗低位
        累计燃油消耗高位
        发动机温度
        can37_1

        can37_2
        保留109
        can38_1
        can38_2

        can39_1
        can39_2
        can40_1
        can40_2

        can41_1
        can41_2
        can42_1
        can42_2

        can43_1
        can43_2
        can44_1
        can44_2

        发布年
        发布月
        发布日
        can45_1

        can45_2
        can46_1
        can46_2
        can47_1

        can47_2
        can48_1
        can48_2
        can49_1

        can49_2
        can50_1
        can50_2
        ''' <summary>
        ''' ECU运行时间低位 is 139. The 保留 run after it covers 141 to 144, and 油机运行累计小时高位 follows at 145.
        ''' </summary>
        ECU运行时间低位

        ECU运行时间高位
        保留141
        保留142
        保留143

        保留144
        油机运行累计小时高位
        油机运行累计小时低位
        油机运行累计分钟

        油机运行累计秒种
        液压流量
        保留150
        保留151

        保留152
        ''' <summary>
        ''' The DEF, DPF and SCR members take 153 to 160.
        ''' </summary>
        DEF箱液位
        DEF箱温度
        DEF供应量

        DEF供应压力
        DPF烟尘量
        DPF灰烬量
        SCR进气温度

        ''' <summary>
        ''' After this member (160), the 维护 timers take 161 to 169, 历史记录条数 takes 170 and sensors 4
        ''' to 6 take 171 to 176. The explicit 大气压力 = 259 then restarts the count, so 车速 is 260 and
        ''' 摩擦扭矩 is 261.
        ''' </summary>
        SCR出口温度
        维护1累计时间小时
        维护1累计时间分钟
        维护1累计时间秒钟

        维护2累计时间小时
        维护2累计时间分钟
        维护2累计时间秒钟
        维护3累计时间小时

        维护3累计时间分钟
        维护3累计时间秒钟
        历史记录条数
        可编程传感器4值

        可编程传感器4电阻
        可编程传感器5值
        可编程传感器5电阻
        可编程传感器6值
        可编程传感器6电阻

        大气压力 = 259
        车速
        摩擦扭矩
        油中有水 = 300

        排气口1 = 304

        排气口20 = 323

        总数
    End Enum

End Module
