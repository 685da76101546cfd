''' <summary>
''' Holds the shared numbering for a generator controller's parameter and status tables. Each Enum
''' lists one table's entries in order from 0, so a member's value is its position and the closing
''' 总数 member equals the entry count; the only explicit value other than 0 is Fun_05's jump to 20.
''' The Public UShort fields hold starting numbers whose names pair them with these tables, such as
''' 1000 for Config_1000. Several blocks meet end to end: Config_1000 has 84 entries, so 1000 + 84
''' gives the 1084 in Addr_Adjust_1084, and Adjust's 22 entries carry on to 1106, the value of
''' Addr_Config_1106. Inserting or removing a member shifts every later value and the 总数 count, so
''' any code reading positions from these enums depends on their exact order.
''' </summary>
Module Mod_Enum_6100LT

    ''------------------------------------------------------------------调节区 一级菜单-------------------------------------------------------
    Public Addr_JianKong As UShort = 0
#Region "调节-一级参数"

    'Adjust菜单 一级菜单
    Public Enum Adjust
        ''' <summary>
        ''' UA1系数 through UC2系数 take 0–5 and IA系数 to IC系数 take 6–8. 保留7–保留12 fill 16–21, which
        ''' leaves 总数 at 22, exactly the gap between Addr_Adjust_1084 and Addr_Config_1106.
        ''' </summary>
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
        ''' <summary>
        ''' D正电压系数 is 13 here, while the Monitor entry named D正电压 is 25, so values from the two
        ''' enums cannot be swapped for each other.
        ''' </summary>
        D正电压系数
        传感器公共端系数
        控制器型号
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12

        总数
    End Enum

    '调节-时间菜单 一级参数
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


#End Region

    ''------------------------------------------------------------------控制区  二级菜单-------------------------------------------------------
#Region "控制-二级参数"
    'BigConfig
    Public Enum BigConfig
        ''' <summary>
        ''' These values 0–3 only order the four blocks whose start fields are 1000, 2000, 4000 and
        ''' 4700. They are not the addresses themselves, and Config_1106, Config_2100 and
        ''' Config_3000 have no member here.
        ''' </summary>
        Config_1000
        Config_2000
        Config_4000
        Config_4700
        总数
    End Enum

    'Config_1000
    Public Enum Config_1000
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


    'Config_1106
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


    'Config_2000
    Public Enum Config_2000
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
        ''' <summary>
        ''' SPN报警版本 sits at 35. This enum's 总数 is 85, so 2000 + 85 = 2085 stays below the 2100 held
        ''' in Addr_Config_2100.
        ''' </summary>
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

        保留1
        保留2
        保留3
        保留4
        保留5

        发动机怠速转速
        冷却风机开
        冷却风机关

        保留6
        保留7
        保留8
        保留9

        充电机电压采样选择
        转速采样选择
        温度采样选择
        压力采样选择
        ''' <summary>
        ''' ECU报警停机设置 is 64 and ECU通信地址 is 67. They hold those values only while the five 保留 members
        ''' at 48–52 and the four at 56–59 stay in place.
        ''' </summary>
        ECU报警停机设置
        燃油位低停机使能
        额定转速
        ECU通信地址

        过流保护动作
        短路保护设置使能
        短路保护设置动作
        短路保护设置范围_电流A
        短路保护设置时间倍率


        输入口1动作类型
        输入口2动作类型
        输入口3动作类型
        输入口4动作类型
        输入口5动作类型
        输入口1动作范围
        输入口2动作范围
        输入口3动作范围
        输入口4动作范围
        输入口5动作范围

        尿素温度高警告
        尿素液位低警告

        总数
    End Enum

    'Config_2100
    Public Enum Config_2100
        燃油泵最长输出时间
        燃油泵检测时间
        升速时间

        进气口温度高动作
        进气口温度高设置值
        进气口温度高返回值
        进气口温度高延时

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

        总数
    End Enum

    'Config_3000
    Public Enum Config_3000

        ''' <summary>
        ''' OEM工厂主题1–60 take 0–59 and 终端用户主题1–60 take 60–119, which leaves 主题选择 at 120 and 总数 at
        ''' 121.
        ''' </summary>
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

    'Config_4000
    Public Enum Config_4000

        网络通信使能
        ''' <summary>
        ''' DHPC使能 is 1. The IP地址 members take 2–5 and the MAC地址 members take 6–11, followed by four
        ''' members each for the mask, gateway and DNS (12–23). TCPMODBUS通信使能 is 24 and 云监控通信使能 is
        ''' 25, giving 总数 26.
        ''' </summary>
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
        云监控通信使能

        总数
    End Enum


    'Config_4700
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
        ''' URL1–URL20 take 20–39, after the twenty 站点名称 members at 0–19. 注册用户名 follows at 40–49 and
        ''' 模块密码 at 50–57, then 服务器端口号 at 58, and 实时数据上传间隔 closes the list at 66 with 总数 67.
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

        经度1
        经度2
        纬度1
        纬度2
        海拔1
        海拔2

        历史数据间隔
        实时数据上传间隔
        总数
    End Enum

#End Region

    ''------------------------------------------------------------------监控区  一级菜单-------------------------------------------------------
#Region "监控-一级参数"

    'Monitor
    Public Enum Monitor
        市电UA = 0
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
        ''' A相电流 to C相电流 are 14–16, directly after the seven 市电 entries at 0–6 and the seven 发电
        ''' entries at 7–13.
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
        ''' D正电压 is 25, and the four power entries follow at 26–29.
        ''' </summary>
        D正电压

        有功功率
        无功功率
        视在功率
        功率因数

        维护倒计时小时
        维护倒计时分

        传感器公共端电压
        传感器公共端AD值

        发电机状态
        发电机状态延时
        自动运行状态
        自动运行状态延时
        ''' <summary>
        ''' ATS运行状态 is 38. Each state entry in this group is followed by its 延时 entry, so the pairs
        ''' run from 34/35 through 40/41.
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
        ''' A相有功功率 is 52. From here, the list continues so that 控制器时间年 lands at 72, the value stored
        ''' in AddrAdjustDateTime, and 总数 ends at 98.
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

    'Monitor1
    Public Enum Monitor1
        上位机版本号H
        上位机版本号L
        进气压力
        燃料阀位置1
        燃料阀位置2
        节气门位置1
        节气门位置2
        空燃比
        点火提前角

        总数
    End Enum

#End Region


    ''------------------------------------------------------------------监控区 二级菜单-------------------------------------------------------
#Region "监控-二级参数"
    'HGOEM_JianKong
    Public Enum JianKong
        ''' <summary>
        ''' JianKong1–JianKong15 take 0–14, with 总数 15. Each one names a page enum below, and every
        ''' such page has exactly eight entries (values 0–7), so each page's 总数 is 8.
        ''' </summary>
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

        总数
    End Enum

    '告警监控页面1
    Public Enum JianKong1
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

    '告警监控页面2
    Public Enum JianKong2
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

    '告警监控页面3
    Public Enum JianKong3
        发电过流停机

        起动失败
        水温高报警停机
        油压低报警停机
        频率丢失报警
        输入口停机报警
        燃油位低停机报警
        冷却液低停机报警

        总数
    End Enum

    '告警监控页面4
    Public Enum JianKong4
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

    '告警监控页面5
    Public Enum JianKong5
        输入口警告报警
        速度信号丢失警告

        冷却液低警告

        温度传感器开路警告
        油压传感器开路警告

        维护时间到警告
        充电器充电失败警告

        过功率警告

        总数
    End Enum


    ''告警监控页面6
    Public Enum JianKong6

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

    '告警监控页面7
    Public Enum JianKong7
        紧急停机输入
        可编程输入口1
        可编程输入口2
        可编程输入口3
        可编程输入口4
        可编程输入口5

        短路报警
        可编程输入口1报警
        总数
    End Enum

    '告警监控页面8
    Public Enum JianKong8

        起动继电器输出
        燃油继电器输出

        可编程输出口1
        可编程输出口2
        可编程输出口3
        可编程输出口4

        过流故障停机输入

        超速停机输入
        总数
    End Enum

    'HGOEM_JianKong9
    Public Enum JianKong9
        市电故障
        市电正常
        市电过压
        市电欠压
        市电缺相
        保留1
        补油失败警告
        合闸分励警告

        总数
    End Enum

    'HGOEM_JianKong10
    Public Enum JianKong10
        发电正常
        发电过压
        发电欠压
        发电过频
        发电欠频
        发电过流警告
        定时不开机时间内
        ''' <summary>
        ''' ECU警告 is 7, the last slot on this page.
        ''' </summary>
        ECU警告
        总数
    End Enum

    ''' <summary>
    ''' ECU停机报警 is 0 and ECU通信失败报警 is 1. The trailing 保留6 keeps the page at eight entries.
    ''' </summary>
    Public Enum JianKong11
        ECU停机报警
        ECU通信失败报警
        短路报警停机
        可编程输入口2报警
        可编程输入口3报警
        可编程输入口4报警
        可编程输入口5报警
        保留6
        总数
    End Enum

    ''' <summary>
    ''' There is one 报警停机 entry for each programmable input, at 0–4. 进气口温度高停机 is 5, and two 保留
    ''' members pad the page to eight.
    ''' </summary>
    Public Enum JianKong12
        可编程输入口1报警停机
        可编程输入口2报警停机
        可编程输入口3报警停机
        可编程输入口4报警停机
        可编程输入口5报警停机
        进气口温度高停机
        保留7
        保留8
        总数
    End Enum

    ''' <summary>
    ''' The trailing text beside each entry has no effect on values: the entries still take 0–7 in
    ''' declaration order, with 总数 8.
    ''' </summary>
    Public Enum JianKong13
        驾驶员警告 'whMessageCnt4
        油中含水  '(whMessageCnt7）
        SVS           'WhErrorCode1
        DPF积碳量  '（WhErrorCode2）
        DPF再生    '（WhErrorCode3）
        DPF禁止再生 '（whErrorcode4）
        排气高温警告  '（whErrorcode5）
        DPF再生提醒        '(whMessageCode4)
        总数
    End Enum

    ''' <summary>
    ''' As on JianKong13, order alone sets each value here: 再生勿合闸带载 is 0 and 需服务站进行再生 is 7.
    ''' </summary>
    Public Enum JianKong14
        再生勿合闸带载   'whErrorCode5
        尿素液位低警告   'whErrorCode6
        尿素温度高警告   'whErrorCode7
        即将激活严重限制 '(whErrorCode8)
        再生中           '(whErrorCode9)
        需服务再生       '(whErrorCode10)
        需进行驻车再生   '(whErrorCode11)
        需服务站进行再生 '(whErrorcode12)
        总数
    End Enum


    ''' <summary>
    ''' Only two named entries exist, at 0 and 1. 保留2–保留7 fill 2–7 so that this page also has 总数 8.
    ''' </summary>
    Public Enum JianKong15
        需驻车再生   '(whErrorCode13)
        进气口温度高警告
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7

        总数
    End Enum

#End Region

    ''------------------------------------------------------------------5.5控制区 操作-------------------------------------------------------
#Region " 开出 "
    ''' <summary>
    ''' Addr_Monitor is 0. With Monitor.总数 at 98, a range starting here ends well before Addr_MCUID
    ''' at 160.
    ''' </summary>
    Public Addr_Monitor As UShort = 0
    ''' <summary>
    ''' 176 lies past the MCUID range, which ends at 160 + 6 = 166. Adding Monitor1.总数 (9) to it
    ''' gives 185.
    ''' </summary>
    Public Addr_Monitor1 As UShort = 176
    ''' <summary>
    ''' MCUID has six entries, so 160 + 6 = 166 stays below Addr_Monitor1.
    ''' </summary>
    Public Addr_MCUID As UShort = 160

    ''' <summary>
    ''' Each base here equals the number in its enum's name. Config_1106 begins exactly where
    ''' Config_1000 (84 entries) plus Adjust (22 entries) end: 1000 + 84 + 22 = 1106.
    ''' </summary>
    Public Addr_Config_1000 As UShort = 1000
    Public Addr_Config_1106 As UShort = 1106
    ''' <summary>
    ''' Config_4000 has 26 entries, so 4000 + 26 = 4026, well below 4700.
    ''' </summary>
    Public Addr_Config_4000 As UShort = 4000
    ''' <summary>
    ''' Config_4700 has 67 entries, which gives 4700 + 67 = 4767.
    ''' </summary>
    Public Addr_Config_4700 As UShort = 4700


    ''' <summary>
    ''' Its value 1084 equals 1000 + Config_1000.总数 (84). The Adjust enum's 22 entries then reach
    ''' 1106.
    ''' </summary>
    Public Addr_Adjust_1084 As UShort = 1084
    Public Addr_Config_2000 As UShort = 2000
    Public Addr_Config_2100 As UShort = 2100
    ''' <summary>
    ''' Config_3000 has 121 entries, so a range starting at 3000 runs to 3120.
    ''' </summary>
    Public Addr_Config_3000 As UShort = 3000

    ''' <summary>
    ''' This field is declared Integer, unlike the UShort fields above. Its value 72 equals
    ''' Monitor.控制器时间年, and the seven AdjustDateTime entries (0–6) follow the same year-to-second
    ''' order as Monitor's 72–78.
    ''' </summary>
    Public AddrAdjustDateTime As Integer = 72

    ''' <summary>
    ''' 开机 to 市电 take 0–6. The explicit = 20 restarts the numbering, so the four 遥控输出口 entries are
    ''' 20–23 and no member has a value from 7 to 19. There is no 总数 member, so this enum supplies
    ''' no count.
    ''' </summary>
    Public Enum Fun_05
        开机 = 0
        停机
        试机
        自动
        手动
        发电
        市电

        遥控输出口1输出 = 20
        遥控输出口2输出
        遥控输出口3输出
        遥控输出口4输出

    End Enum

    ''' <summary>
    ''' The low/high pairs take 0–5, so every 低位 entry is even and every 高位 entry is odd, and 总数 is
    ''' 6.
    ''' </summary>
    Public Enum MCUID
        H1低位 = 0
        H1高位
        H2低位
        H2高位
        H3低位
        H3高位

        总数

    End Enum

#End Region


End Module
